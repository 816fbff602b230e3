' Stand-in for Excel ("Excel.Application"), which the code drives late-bound through
' CreateObject. It holds workbooks in memory, with only the members the code calls. A workbook
' file is plain UTF-8 text: a line with a sheet name alone declares the sheet (in order), and each
' filled cell is a line "sheet<TAB>address<TAB>value" (a text that reads as a number starts with
' an apostrophe; fields are written as in PlainText.vb). A pasted picture is a line
' "sheet<TAB>address<TAB>picture<TAB>width<TAB>height<TAB>png file", the PNG saved beside the book.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Excel

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Friend Active As Workbook

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Active
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                If Active Is Nothing Then Return Nothing
                Return Active.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Return ActiveSheet.Range(ActiveSheet.ActiveCellAddress)
            End Get
        End Property

        Public ReadOnly Property Selection As Object
            Get
                Return ActiveSheet.Selected
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window(Active)
            End Get
        End Property

        Public ReadOnly Property Sheets(Index As Object) As Worksheet
            Get
                Return Active.Sheets(Index)
            End Get
        End Property

        Friend Shared Function Fail(Text As String) As Exception
            Return New COMException(Text, &H800A03EC)
        End Function
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application
        Private ReadOnly Books As New List(Of Workbook)
        Private Added As Integer

        Friend Sub New(App As Application)
            Me.App = App
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Books.Count
            End Get
        End Property

        Public ReadOnly Property Item(Index As Integer) As Workbook
            Get
                Return Books(Index - 1)
            End Get
        End Property

        Public Function Add() As Workbook
            Added += 1
            Dim Book As New Workbook(App, "", "Book" & Added)
            Book.AddSheet("Sheet1")
            Return Adopt(Book)
        End Function

        Public Function Open(Filename As String) As Workbook
            Dim Full As String = Path.GetFullPath(Filename.Replace("\"c, Path.DirectorySeparatorChar))
            For Each Book As Workbook In Books
                If String.Equals(Book.FullName, Full, StringComparison.OrdinalIgnoreCase) Then
                    App.Active = Book
                    Return Book
                End If
            Next
            If Not File.Exists(Full) Then Throw Application.Fail("'" & Filename & "' not found.")
            Dim Opened As New Workbook(App, Full, Path.GetFileName(Full))
            Opened.Read()
            Return Adopt(Opened)
        End Function

        Private Function Adopt(Book As Workbook) As Workbook
            Books.Add(Book)
            App.Active = Book
            Return Book
        End Function

        Friend Sub Remove(Book As Workbook)
            Books.Remove(Book)
            If App.Active Is Book Then App.Active = If(Books.Count > 0, Books(Books.Count - 1), Nothing)
        End Sub
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application
        Friend ReadOnly FullName As String
        Public ReadOnly Property Name As String
        Friend ReadOnly List As New List(Of Worksheet)
        Friend Current As Worksheet

        Friend Sub New(App As Application, FullName As String, Name As String)
            Me.App = App
            Me.FullName = FullName
            Me.Name = Name
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Current
            End Get
        End Property

        ' Closes the workbook; what was not saved is lost.
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            ' SaveChanges is ignored, so even True closes without saving; Excel saves the workbook
            ' first when it is True.
            App.Workbooks.Remove(Me)
        End Sub

        Public ReadOnly Property Sheets(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    For Each Sheet As Worksheet In List
                        If String.Equals(Sheet.Title, Index, StringComparison.OrdinalIgnoreCase) Then Return Sheet
                    Next
                ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= List.Count Then
                    Return List(CInt(Index) - 1)
                End If
                Throw Application.Fail("No sheet " & CStr(Index) & " in " & Name & ".")
            End Get
        End Property

        Public ReadOnly Property Worksheets(Index As Object) As Worksheet
            Get
                Return Sheets(Index)
            End Get
        End Property

        Friend Function AddSheet(Title As String, Optional At As Integer = -1) As Worksheet
            Dim Sheet As New Worksheet(Me, Title)
            If At < 0 Then List.Add(Sheet) Else List.Insert(At, Sheet)
            If Current Is Nothing Then Current = Sheet
            Return Sheet
        End Function

        Public Sub Save()
            If FullName = "" Then Throw Application.Fail(Name & " has no file yet.")
            Dim Text As New StringBuilder
            For Each Sheet As Worksheet In List
                Text.Append(Sheet.Title).Append(vbLf)
                For Each Cell As KeyValuePair(Of String, Object) In Sheet.Filled
                    Text.Append(Sheet.Title).Append(vbTab).Append(Cell.Key).Append(vbTab).Append(Encode(Cell.Value)).Append(vbLf)
                Next
                For Each Shape As Picture In Sheet.Pictures
                    Dim Png As String = ""
                    If Shape.Image IsNot Nothing Then
                        Png = Path.GetFileNameWithoutExtension(FullName) & "_" & Sheet.Title & "_" & Shape.Address & "_" & Sheet.Pictures.IndexOf(Shape) & ".png"
                        Shape.Image.Save(Path.Combine(Path.GetDirectoryName(FullName), Png), Drawing.Imaging.ImageFormat.Png)
                    End If
                    Text.Append(Sheet.Title).Append(vbTab).Append(Shape.Address).Append(vbTab).Append("picture").Append(vbTab) _
                        .Append(Shape.Width.ToString("0.##", CultureInfo.InvariantCulture)).Append(vbTab) _
                        .Append(Shape.Height.ToString("0.##", CultureInfo.InvariantCulture)).Append(vbTab).Append(Png).Append(vbLf)
                Next
            Next
            File.WriteAllText(FullName, Text.ToString(), New UTF8Encoding(False))
        End Sub

        Friend Sub Read()
            For Each Line As String In File.ReadAllLines(FullName, Encoding.UTF8)
                If Line = "" Then Continue For
                Dim Part() As String = Line.Split(ControlChars.Tab)
                If Part.Length = 2 OrElse Part.Length = 4 OrElse Part.Length = 5 OrElse Part.Length > 6 Then Throw Application.Fail(Name & " is not a workbook in the plain text form.")
                Dim Sheet As Worksheet = List.Find(Function(S) S.Title = Part(0))
                If Sheet Is Nothing Then Sheet = AddSheet(Part(0))
                If Part.Length = 3 Then
                    Sheet.Filled(Part(1)) = Typed(PlainText.Unescape(Part(2)))
                ElseIf Part.Length = 6 AndAlso Part(2) = "picture" Then
                    Dim Png As String = Path.Combine(Path.GetDirectoryName(FullName), Part(5))
                    Sheet.Pictures.Add(New Picture(Part(1), If(Part(5) <> "" AndAlso File.Exists(Png), New Drawing.Bitmap(New MemoryStream(File.ReadAllBytes(Png))), Nothing),
                                                   Double.Parse(Part(3), CultureInfo.InvariantCulture), Double.Parse(Part(4), CultureInfo.InvariantCulture)))
                End If
            Next
        End Sub

        ' What a cell holds once typed in: a number if the text reads as one, the text after a
        ' leading apostrophe as text.
        Friend Shared Function Typed(Value As Object) As Object
            If Not TypeOf Value Is String Then Return Value
            Dim Text As String = Value
            Dim Number As Double
            If Text.StartsWith("'") Then Return Text.Substring(1)
            If Double.TryParse(Text, NumberStyles.Float, CultureInfo.InvariantCulture, Number) Then Return Number
            Return Text
        End Function

        Private Shared Function Encode(Value As Object) As String
            Dim Number As Double
            Dim Text As String
            If TypeOf Value Is Double Then
                Text = CDbl(Value).ToString("R", CultureInfo.InvariantCulture)
            Else
                Text = CStr(Value)
                If Text.StartsWith("'") OrElse Double.TryParse(Text, NumberStyles.Float, CultureInfo.InvariantCulture, Number) Then Text = "'" & Text
            End If
            Return PlainText.Escape(Text)
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend Title As String
        Friend ReadOnly Filled As New SortedDictionary(Of String, Object)(New CellOrder)
        Friend ReadOnly Pictures As New List(Of Picture)
        Friend ActiveCellAddress As String = "A1"
        Friend Selected As Object

        Friend Sub New(Book As Workbook, Title As String)
            Me.Book = Book
            Me.Title = Title
        End Sub

        Public Property Name As String
            Get
                Return Title
            End Get
            Set(Value As String)
                ' Only duplicate names are refused here; Excel also refuses a name longer than 31
                ' characters or one holding any of : \ / ? * [ ].
                For Each Other As Worksheet In Book.List
                    If Other IsNot Me AndAlso String.Equals(Other.Title, Value, StringComparison.OrdinalIgnoreCase) Then Throw Application.Fail("A sheet named " & Value & " already exists.")
                Next
                Title = Value
            End Set
        End Property

        Public Sub [Select]()
            Book.Current = Me
            Book.App.Active = Book
        End Sub

        ' Copies the sheet, cells and pictures, in front of Before; the copy becomes the active sheet.
        Public Sub Copy(Optional Before As Object = Nothing)
            Dim Title As String = Me.Title & " (2)"
            Dim N As Integer = 2
            While Book.List.Exists(Function(S) String.Equals(S.Title, Title, StringComparison.OrdinalIgnoreCase))
                N += 1
                Title = Me.Title & " (" & N & ")"
            End While
            ' With no Before, the copy goes to the end of the same workbook; Excel's Copy with
            ' neither Before nor After puts the copy into a new workbook.
            Dim Sheet As Worksheet = Book.AddSheet(Title, If(Before Is Nothing, Book.List.Count, Book.List.IndexOf(Before)))
            For Each Cell As KeyValuePair(Of String, Object) In Filled
                Sheet.Filled(Cell.Key) = Cell.Value
            Next
            For Each Shape As Picture In Pictures
                Sheet.Pictures.Add(New Picture(Shape.Address, Shape.Image, Shape.Width, Shape.Height))
            Next
            Sheet.Select()
        End Sub

        Public Function Range(Address As String) As Range
            Return New Range(Me, Address.Replace("$", "").ToUpperInvariant())
        End Function

        Public Function Cells(Optional RowIndex As Object = Nothing, Optional ColumnIndex As Object = Nothing) As Range
            If RowIndex Is Nothing Then Return New Range(Me, "")
            Return New Range(Me, Column(CInt(ColumnIndex)) & CInt(RowIndex))
        End Function

        Public Function Columns(Address As String) As Range
            Return New Range(Me, Address.ToUpperInvariant())
        End Function

        ' Pastes the picture on the clipboard at the active cell (pixels at 96 dpi to points); the
        ' picture becomes the selection. Mono's clipboard tells that it holds an image but cannot
        ' hand its bits back, so then the picture is kept without them.
        Public Sub Paste()
            If Not Clipboard.ContainsImage() Then Throw Application.Fail("Nothing to paste.")
            Dim Image As Drawing.Image = Clipboard.GetImage()
            Dim Shape As New Picture(ActiveCellAddress, Image, If(Image Is Nothing, 0, Image.Width * 0.75), If(Image Is Nothing, 0, Image.Height * 0.75))
            Pictures.Add(Shape)
            Selected = Shape
        End Sub

        Friend Shared Function Column(Number As Integer) As String
            Dim Letters As String = ""
            While Number > 0
                Letters = ChrW(AscW("A"c) + (Number - 1) Mod 26) & Letters
                Number = (Number - 1) \ 26
            End While
            Return Letters
        End Function
    End Class

    ' Orders cell addresses by row, then column.
    Friend Class CellOrder
        Implements IComparer(Of String)

        Public Function Compare(A As String, B As String) As Integer Implements IComparer(Of String).Compare
            Dim ByRow As Integer = Row(A).CompareTo(Row(B))
            If ByRow <> 0 Then Return ByRow
            Dim ByLength As Integer = Letters(A).Length.CompareTo(Letters(B).Length)
            If ByLength <> 0 Then Return ByLength
            Return String.CompareOrdinal(A, B)
        End Function

        Friend Shared Function Letters(Address As String) As String
            Return Address.Substring(0, Address.Length - Address.TrimStart("ABCDEFGHIJKLMNOPQRSTUVWXYZ".ToCharArray()).Length)
        End Function

        Private Shared Function Row(Address As String) As Integer
            Return CInt(Val(Address.Substring(Letters(Address).Length)))
        End Function
    End Class

    ' A cell, a block of cells, whole columns ("A:H") or, with no address, every cell of the sheet.
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Address As String

        Friend Sub New(Sheet As Worksheet, Address As String)
            Me.Sheet = Sheet
            Me.Address = Address
        End Sub

        Private ReadOnly Property First As String
            Get
                Return Address.Split(":"c)(0)
            End Get
        End Property

        ''' <summary>
        ''' Reading and writing act on the first cell of the address only: for "A1:B2" only A1 is
        ''' read or set. Excel reads a block as a two-dimensional array of values and writes a
        ''' single value into every cell of the block.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim Held As Object = Nothing
                Sheet.Filled.TryGetValue(First, Held)
                Return Held
            End Get
            Set(Data As Object)
                If Data Is Nothing OrElse (TypeOf Data Is String AndAlso CStr(Data) = "") Then
                    Sheet.Filled.Remove(First)
                ElseIf TypeOf Data Is String Then
                    Sheet.Filled(First) = Workbook.Typed(Data)
                ElseIf IsNumeric(Data) AndAlso Not TypeOf Data Is Boolean Then
                    Sheet.Filled(First) = CDbl(Data)
                Else
                    Sheet.Filled(First) = CStr(Data)
                End If
            End Set
        End Property

        ''' <summary>
        ''' A formula is stored as the cell's value, so "=1+1" is kept as that text and is not
        ''' worked out; Excel stores it as a formula and gives its result as the value.
        ''' </summary>
        Public Property FormulaR1C1 As Object
            Get
                Return Value
            End Get
            Set(Data As Object)
                Value = Data
            End Set
        End Property

        Public Sub [Select]()
            Sheet.Select()
            ' A whole-column address such as "C:D" makes A1 the active cell here, whatever the
            ' columns; Excel makes the first cell of the first selected column (C1) active.
            Sheet.ActiveCellAddress = If(First = "" OrElse First.Length = CellOrder.Letters(First).Length, "A1", First)
            Sheet.Selected = Me
        End Sub

        ''' <summary>
        ''' The range itself comes back unchanged, not widened to whole columns as in Excel.
        ''' </summary>
        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property

        ' Column widths have no place in the plain text form of a workbook.
        Public Sub AutoFit()
        End Sub
    End Class

    ' A picture pasted onto a sheet; it is also its own ShapeRange. Left and Top are moves from
    ' the cell it was pasted at, in points.
    Public Class Picture
        Friend ReadOnly Address As String
        Friend ReadOnly Image As Drawing.Image
        Public Property Width As Double
        Public Property Height As Double
        Public Property Left As Double
        Public Property Top As Double
        Public Property LockAspectRatio As Object = True

        Friend Sub New(Address As String, Image As Drawing.Image, Width As Double, Height As Double)
            Me.Address = Address
            Me.Image = Image
            Me.Width = Width
            Me.Height = Height
        End Sub

        Public ReadOnly Property ShapeRange As Picture
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' RelativeToOriginalSize and Scale are ignored, so both this and ScaleHeight always scale
        ''' the current size; with RelativeToOriginalSize True, Excel scales from the picture's
        ''' original size.
        ''' </summary>
        Public Sub ScaleWidth(Factor As Double, RelativeToOriginalSize As Object, Optional Scale As Object = Nothing)
            If CBool(LockAspectRatio) Then Height *= Factor
            Width *= Factor
        End Sub

        Public Sub ScaleHeight(Factor As Double, RelativeToOriginalSize As Object, Optional Scale As Object = Nothing)
            If CBool(LockAspectRatio) Then Width *= Factor
            Height *= Factor
        End Sub

        Public Sub IncrementTop(Increment As Double)
            Top += Increment
        End Sub

        Public Sub IncrementLeft(Increment As Double)
            Left += Increment
        End Sub
    End Class

    ' The window of the active workbook.
    Public Class Window
        Private ReadOnly Book As Workbook

        Friend Sub New(Book As Workbook)
            Me.Book = Book
        End Sub

        Public Sub Close()
            Book.App.Workbooks.Remove(Book)
        End Sub

        Public ReadOnly Property SelectedSheets As Window
            Get
                Return Me
            End Get
        End Property

        ' Deletes the active sheet.
        Public Sub Delete()
            ' The sheet is deleted even when it is the last one, and the first sheet then becomes
            ' active; Excel refuses to delete a workbook's last visible sheet.
            Book.List.Remove(Book.Current)
            Book.Current = If(Book.List.Count > 0, Book.List(0), Nothing)
        End Sub
    End Class
End Namespace
