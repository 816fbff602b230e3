' Stand-in for AutoCAD ("AutoCAD.Application"), which the code drives late-bound through
' CreateObject, with only the members the code calls. A drawing is plain UTF-8 text, one line
' each, tabs between the fields:
'   entity:   type, layer, text, points "x,y,z x,y,z ...", properties "name=value;..."
'   custom:   custom, key, value          (SummaryInfo custom properties)
'   command:  command, text               (every command sent to the drawing, in order)
' Of the commands, QSAVE saves, SAVE <file> writes the drawing to that file, SCRIPT <file> sends
' the file's lines as commands, CHANGE L / P C <colour> colours the last entity and -PLOT to a
' .pdf file plots the drawing there; the others (ZOOM, FILEDIA, ...) only stay in the drawing.
' Fields are written as in PlainText.vb.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Text

Namespace AutoCAD

    <ComVisible(True), ProgId("AutoCAD.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents(Me)
        Friend Active As Document

        Public ReadOnly Property ActiveDocument As Document
            Get
                Return Active
            End Get
        End Property

        ' Redraws the screen; there is none.
        Public Sub Update()
        End Sub

        ' Ends the program: every drawing is closed without saving.
        Public Sub Quit()
            While Documents.Count > 0
                Documents.Item(0).Close(False)
            End While
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly App As Application
        Friend ReadOnly List As New List(Of Document)

        Friend Sub New(App As Application)
            Me.App = App
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public ReadOnly Property Item(Index As Integer) As Document
            Get
                Return List(Index)
            End Get
        End Property

        Public Function Open(Name As String) As Document
            Dim Drawing As Document = List.Find(Function(D) String.Equals(D.FullName, Name, StringComparison.OrdinalIgnoreCase))
            If Drawing Is Nothing Then
                If Not File.Exists(Name) Then Throw New COMException("File not found: " & Name, &H80070002)
                Drawing = New Document(App, Name)
                Drawing.Read()
                List.Add(Drawing)
            End If
            App.Active = Drawing
            Return Drawing
        End Function
    End Class

    Public Class Document
        Private ReadOnly App As Application
        Public ReadOnly Property FullName As String
        Public ReadOnly Property ModelSpace As New ModelSpace(Me)
        Public ReadOnly Property SummaryInfo As New SummaryInfo(Me)
        Friend ReadOnly Commands As New List(Of String)
        Public Property Saved As Boolean = True

        Friend Sub New(App As Application, FullName As String)
            Me.App = App
            Me.FullName = FullName
        End Sub

        ''' <summary>
        ''' Each command string is recorded and run at once, whether or not it ends in a space or
        ''' carriage return; AutoCAD carries out a sent command only once that ending has been
        ''' given.
        ''' </summary>
        Public Sub SendCommand(Command As String)
            Commands.Add(Command)
            Saved = False
            Dim Word() As String = Command.Trim().Split(New Char() {" "c}, 2)
            Dim Argument As String = If(Word.Length > 1, Word(1).Trim(), "")
            Select Case Word(0).ToUpperInvariant()
                Case "QSAVE"
                    Save()
                Case "SAVE"
                    If Argument <> "" Then Write(Argument)
                Case "SCRIPT"
                    If File.Exists(Argument) Then RunScript(File.ReadAllLines(Argument, Encoding.UTF8))
            End Select
        End Sub

        ' A script's lines go in as commands; a CHANGE of the last entity's colour and a -PLOT to a
        ' PDF file are carried out.
        Private Sub RunScript(Lines() As String)
            Dim Word() As String = Lines.Select(Function(L) L.Trim().ToUpperInvariant()).ToArray()
            Commands.AddRange(Lines)
            If Word.Length >= 6 AndAlso Word(0) = "CHANGE" AndAlso Word(1) = "L" AndAlso Word(3) = "P" AndAlso Word(4) = "C" AndAlso ModelSpace.Count > 0 Then
                Dim Last As Entity = ModelSpace.Item(ModelSpace.Count - 1)
                If Word(5) = "T" AndAlso Lines.Length >= 7 Then
                    Last.SetProperty("TrueColor", Lines(6).Trim())
                Else
                    Last.color = CInt(Val(Lines(5)))
                End If
            ElseIf Word.Length > 0 AndAlso Word(0) = "-PLOT" AndAlso Word.Any(Function(W) W.EndsWith(".PDF")) Then
                Plot(Lines(Array.FindIndex(Word, Function(W) W.EndsWith(".PDF"))).Trim())
            End If
        End Sub

        ' Plots the drawing's extents, fitted and centred, in black on an A3 landscape page of a
        ' PDF file (texts in Helvetica: characters it lacks print as "?").
        Private Sub Plot(Target As String)
            Const W As Double = 1190.55, H As Double = 841.89, Margin As Double = 20
            Dim All As Double() = ModelSpace.Entities.SelectMany(Function(E) E.Points).ToArray()
            Dim Xs = All.Where(Function(V, I) I Mod 3 = 0), Ys = All.Where(Function(V, I) I Mod 3 = 1)
            Dim Scale As Double = 1, X0 As Double = 0, Y0 As Double = 0
            If All.Length > 0 Then
                Scale = Math.Min((W - 2 * Margin) / Math.Max(Xs.Max() - Xs.Min(), 1), (H - 2 * Margin) / Math.Max(Ys.Max() - Ys.Min(), 1))
                X0 = (W - (Xs.Max() - Xs.Min()) * Scale) / 2 - Xs.Min() * Scale
                Y0 = (H - (Ys.Max() - Ys.Min()) * Scale) / 2 - Ys.Min() * Scale
            End If
            Dim N As Func(Of Double, String) = Function(V) V.ToString("0.##", CultureInfo.InvariantCulture)
            Dim Page As New StringBuilder("0.5 w" & vbLf)
            For Each E As Entity In ModelSpace.Entities
                If E.Points.Length < 3 Then Continue For
                If E.EntityName = "AcDbText" Then
                    Dim Text As String = New String(E.Text.Select(Function(C) If(AscW(C) < 32 OrElse AscW(C) > 126, "?"c, C)).ToArray())
                    Page.Append("BT /F1 " & N(Math.Max(E.Height, 1) * Scale) & " Tf " & N(X0 + E.Points(0) * Scale) & " " & N(Y0 + E.Points(1) * Scale) & " Td (" &
                                Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj ET" & vbLf)
                Else
                    For I As Integer = 0 To E.Points.Length - 3 Step 3
                        Page.Append(N(X0 + E.Points(I) * Scale) & " " & N(Y0 + E.Points(I + 1) * Scale) & If(I = 0, " m ", " l "))
                    Next
                    Page.Append("S" & vbLf)
                End If
            Next
            Dim Objects() As String = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & N(W) & " " & N(H) & "] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>", "<< /Length " & Page.Length & " >>" & vbLf & "stream" & vbLf & Page.ToString() & "endstream"}
            Dim Pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim Offsets As New List(Of Integer)
            For I As Integer = 0 To Objects.Length - 1
                Offsets.Add(Pdf.Length)
                Pdf.Append(I + 1 & " 0 obj" & vbLf & Objects(I) & vbLf & "endobj" & vbLf)
            Next
            Dim Xref As Integer = Pdf.Length
            Pdf.Append("xref" & vbLf & "0 " & Objects.Length + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each Offset As Integer In Offsets
                Pdf.Append(Offset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            Pdf.Append("trailer" & vbLf & "<< /Size " & Objects.Length + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF" & vbLf)
            ' The plot goes to a fixed "C:\..." path; here such a drive root is a folder to be made.
            Target = Path.GetFullPath(Target.Replace("\"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(Target))
            File.WriteAllText(Target, Pdf.ToString(), Encoding.ASCII)
        End Sub

        Public Sub Save()
            Write(FullName)
            Saved = True
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            App.Documents.List.Remove(Me)
            If App.Active Is Me Then App.Active = If(App.Documents.Count > 0, App.Documents.Item(App.Documents.Count - 1), Nothing)
        End Sub

        ' Like AutoCAD, keeps the file written over as a .bak beside it.
        Private Sub Write(Target As String)
            If File.Exists(Target) Then File.Copy(Target, Path.ChangeExtension(Target, ".bak"), True)
            Dim Text As New StringBuilder
            For Each Item As Entity In ModelSpace.Entities
                Text.Append(Item.EntityName).Append(vbTab).Append(Escape(Item.Layer)).Append(vbTab).Append(Escape(Item.Text)).Append(vbTab) _
                    .Append(Points(Item.Points)).Append(vbTab).Append(Escape(Item.PropertyText())).Append(vbLf)
            Next
            For Each Custom As KeyValuePair(Of String, String) In SummaryInfo.Custom
                Text.Append("custom").Append(vbTab).Append(Escape(Custom.Key)).Append(vbTab).Append(Escape(Custom.Value)).Append(vbLf)
            Next
            For Each Command As String In Commands
                Text.Append("command").Append(vbTab).Append(Escape(Command)).Append(vbLf)
            Next
            File.WriteAllText(Target, Text.ToString(), New UTF8Encoding(False))
        End Sub

        Friend Sub Read()
            For Each Line As String In File.ReadAllLines(FullName, Encoding.UTF8)
                If Line = "" Then Continue For
                Dim Part() As String = Line.Split(ControlChars.Tab)
                For I As Integer = 0 To Part.Length - 1
                    Part(I) = Unescape(Part(I))
                Next
                If Part(0) = "custom" Then
                    SummaryInfo.Custom(Part(1)) = Part(2)
                ElseIf Part(0) = "command" Then
                    Commands.Add(Part(1))
                ElseIf Part.Length <> 5 Then
                    Throw New COMException(FullName & " is not a drawing in the plain text form.", &H80004005)
                Else
                    Dim Item As New Entity(Me, Part(0), Part(1), Part(2), Coordinates(Part(3)))
                    For Each Pair As String In Part(4).Split(";"c)
                        If Pair.Contains("=") Then Item.SetProperty(Pair.Substring(0, Pair.IndexOf("=")), Pair.Substring(Pair.IndexOf("=") + 1))
                    Next
                    ModelSpace.Entities.Add(Item)
                End If
            Next
            Saved = True
        End Sub

        Friend Shared Function Points(Values() As Double) As String
            Dim Text As New List(Of String)
            For I As Integer = 0 To Values.Length - 1 Step 3
                Text.Add(String.Join(",", Values.Skip(I).Take(3).Select(Function(V) V.ToString("R", CultureInfo.InvariantCulture))))
            Next
            Return String.Join(" ", Text)
        End Function

        Friend Shared Function Coordinates(Text As String) As Double()
            If Text.Trim() = "" Then Return New Double() {}
            Return Text.Split(" "c, ","c).Select(Function(V) Double.Parse(V, CultureInfo.InvariantCulture)).ToArray()
        End Function
    End Class

    Public Class ModelSpace
        Private ReadOnly Drawing As Document
        Friend ReadOnly Entities As New List(Of Entity)

        Friend Sub New(Drawing As Document)
            Me.Drawing = Drawing
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Entities.Count
            End Get
        End Property

        Public ReadOnly Property Item(Index As Integer) As Entity
            Get
                Return Entities(Index)
            End Get
        End Property

        ''' <summary>
        ''' New lines, polylines and texts all go on layer "0" in this stub, while AutoCAD puts a
        ''' new entity on the drawing's current layer.
        ''' </summary>
        Public Function AddLine(StartPoint As Object, EndPoint As Object) As Entity
            Return Add(New Entity(Drawing, "AcDbLine", "0", "", CType(StartPoint, Double()).Concat(CType(EndPoint, Double())).ToArray()))
        End Function

        Public Function AddPolyline(VerticesList As Object) As Entity
            Return Add(New Entity(Drawing, "AcDb2dPolyline", "0", "", CType(VerticesList, Double()).ToArray()))
        End Function

        Public Function AddText(TextString As String, InsertionPoint As Object, Height As Double) As Entity
            Dim Item As New Entity(Drawing, "AcDbText", "0", TextString, CType(InsertionPoint, Double()).ToArray())
            Item.Height = Height
            Return Add(Item)
        End Function

        Private Function Add(Item As Entity) As Entity
            Entities.Add(Item)
            Drawing.Saved = False
            Return Item
        End Function
    End Class

    ' A line, polyline or text of the model space.
    Public Class Entity
        Private ReadOnly Drawing As Document
        Public ReadOnly Property EntityName As String
        Private LayerName As String
        Friend Text As String
        Friend ReadOnly Points As Double()
        Private ReadOnly Properties As New SortedDictionary(Of String, String)

        Friend Sub New(Drawing As Document, EntityName As String, Layer As String, Text As String, Points As Double())
            Me.Drawing = Drawing
            Me.EntityName = EntityName
            LayerName = Layer
            Me.Text = Text
            Me.Points = Points
        End Sub

        Friend Sub SetProperty(Name As String, Value As String)
            Properties(Name) = Value
            Drawing.Saved = False
        End Sub

        Private Function GetProperty(Name As String, Otherwise As String) As String
            Dim Value As String = Nothing
            Return If(Properties.TryGetValue(Name, Value), Value, Otherwise)
        End Function

        Friend Function PropertyText() As String
            Return String.Join(";", Properties.Select(Function(P) P.Key & "=" & P.Value))
        End Function

        Public Property Layer As String
            Get
                Return LayerName
            End Get
            Set(Value As String)
                ' Any layer name is accepted here, even one the drawing does not have; AutoCAD
                ' raises an error for a layer missing from the drawing's Layers collection.
                LayerName = Value
                Drawing.Saved = False
            End Set
        End Property

        Public Property TextString As String
            Get
                Return Text
            End Get
            Set(Value As String)
                Text = Value
                Drawing.Saved = False
            End Set
        End Property

        ' Colour index; 256 is "by layer".
        Public Property color As Integer
            Get
                Return CInt(GetProperty("Color", "256"))
            End Get
            Set(Value As Integer)
                SetProperty("Color", CStr(Value))
            End Set
        End Property

        Public Property Linetype As String
            Get
                Return GetProperty("Linetype", "ByLayer")
            End Get
            Set(Value As String)
                ' Any name is stored here, while AutoCAD raises an error for a linetype that has
                ' not been loaded into the drawing.
                SetProperty("Linetype", Value)
            End Set
        End Property

        Public Property Thickness As Double
            Get
                Return Double.Parse(GetProperty("Thickness", "0"), CultureInfo.InvariantCulture)
            End Get
            Set(Value As Double)
                SetProperty("Thickness", Value.ToString("R", CultureInfo.InvariantCulture))
            End Set
        End Property

        Public Property Height As Double
            Get
                Return Double.Parse(GetProperty("Height", "0"), CultureInfo.InvariantCulture)
            End Get
            Set(Value As Double)
                SetProperty("Height", Value.ToString("R", CultureInfo.InvariantCulture))
            End Set
        End Property

        Public Property StyleName As String
            Get
                Return GetProperty("StyleName", "Standard")
            End Get
            Set(Value As String)
                ' Any name is stored here, while AutoCAD raises an error for a text style the
                ' drawing does not define.
                SetProperty("StyleName", Value)
            End Set
        End Property

        ' 0 baseline (left), 1 centre, ...
        Public Property Alignment As Integer
            Get
                Return CInt(GetProperty("Alignment", "0"))
            End Get
            Set(Value As Integer)
                SetProperty("Alignment", CStr(Value))
            End Set
        End Property

        Public Property TextAlignmentPoint As Object
            Get
                Return Document.Coordinates(GetProperty("TextAlignmentPoint", "0,0,0"))
            End Get
            Set(Value As Object)
                SetProperty("TextAlignmentPoint", Document.Points(CType(Value, Double())))
            End Set
        End Property
    End Class

    ' The drawing's custom properties.
    Public Class SummaryInfo
        Private ReadOnly Drawing As Document
        Friend ReadOnly Custom As New Dictionary(Of String, String)

        Friend Sub New(Drawing As Document)
            Me.Drawing = Drawing
        End Sub

        Public Sub GetCustomByKey(key As String, ByRef pValue As Object)
            Dim Value As String = Nothing
            If Not Custom.TryGetValue(key, Value) Then Throw New COMException("No custom property " & key, &H80070057)
            pValue = Value
        End Sub

        Public Sub AddCustomInfo(key As String, Value As String)
            If Custom.ContainsKey(key) Then Throw New COMException("Custom property " & key & " exists", &H80070057)
            Custom.Add(key, Value)
            Drawing.Saved = False
        End Sub

        Public Sub RemoveCustomByKey(key As String)
            If Not Custom.Remove(key) Then Throw New COMException("No custom property " & key, &H80070057)
            Drawing.Saved = False
        End Sub
    End Class
End Namespace
