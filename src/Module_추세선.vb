' Turns a mouse position on a fan performance chart into a cursor readout and draws red crosshair
' lines at it. DrawCursor_정압 copies the curve records into 1-based arrays and converts the pixel X
' to a flow. It interpolates the other quantities at that flow through Graph_Calulation, takes
' static pressure from the cursor's Y, and then maps both values back to pixels.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Module Module_추세선
    ''' <summary>
    ''' Multiplies 2 through n; any n below 2 gives 1.
    ''' </summary>
    Public Function fact(n)
        If n = 1 Or n = 0 Then
            fact = 1
        Else
            fact = 1
            For i As Integer = 2 To n
                fact *= i
            Next
        End If
    End Function
    Public Function DrawCursor_정압(Picture As PictureBox, ByVal pX As Double, ByVal pY As Double, ByVal cntGraphPoint As Integer, ByVal per_RPM As Double, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal VGraphData() As _FAN__Record_Define.베지어스플라인정보, ByVal GVar As _FAN__Record_Define.GraphControlVar, Optional ByVal CURSOR_VISIBLE As Boolean = True) As _FAN__Record_Define.베지어스플라인정보
        On Error GoTo L0
        Dim cursorPen As Pen, newG As Graphics, YO As Double
        Dim i As Integer, j As Integer, Bmp As Bitmap, VX As Double, pYY As Double
        Dim VFlow() As Double, Vstatic() As Double, VStaticEfficient() As Double
        Dim VTotal() As Double, VTotalEfficient() As Double, Vshaft() As Double
        Dim nowStatic As Double

        VX = 0
        pYY = 0
        ReDim VFlow(cntGraphPoint)
        ReDim Vstatic(cntGraphPoint)
        ReDim VStaticEfficient(cntGraphPoint)
        ReDim VTotal(cntGraphPoint)
        ReDim VTotalEfficient(cntGraphPoint)
        ReDim Vshaft(cntGraphPoint)


        cursorPen = New Pen(Color.Red)
        Bmp = New Bitmap(Picture.Width, Picture.Height)
        newG = Graphics.FromImage(Bmp)
        ' Each call swaps in a new bitmap, so only the latest crosshair shows; the new bitmap
        ' stays owned by the PictureBox.
        If Picture.Image IsNot Nothing Then Picture.Image.Dispose()
        Picture.Image = Bmp

        For i = 0 To cntGraphPoint - 1
            VFlow(i + 1) = VGraphData(i).풍량
            Vstatic(i + 1) = VGraphData(i).정압
            VStaticEfficient(i + 1) = VGraphData(i).정압효율
            VTotal(i + 1) = VGraphData(i).전압
            VTotalEfficient(i + 1) = VGraphData(i).전압효율
            Vshaft(i + 1) = VGraphData(i).축동력
        Next


        ' The plot origin is 120 px from the left, shifted by OrgX: pX=320, OrgX=0, ScaleX=2 gives
        ' flow 100.
        pX = (pX - 120 + OrgX) / ScaleX
        DrawCursor_정압.풍량 = pX
        DrawCursor_정압.정압 = Graph_Calulation.getCurvePt(pX, VFlow, Vstatic)
        nowStatic = DrawCursor_정압.정압
        YO = Picture.Height - 40
        ' Cursor height overrides the interpolated pressure kept in nowStatic: Height=440, pY=200,
        ' ScaleY=1, 정압배율=2 gives (400-200)/2=100.
        pY = (YO - pY) / (ScaleY * GVar.정압배율)
        DrawCursor_정압.정압 = pY
        DrawCursor_정압.전압 = Graph_Calulation.getCurvePt(pX, VFlow, VTotal)
        DrawCursor_정압.전압효율 = Graph_Calulation.getCurvePt(pX, VFlow, VTotalEfficient)
        DrawCursor_정압.정압효율 = Graph_Calulation.getCurvePt(pX, VFlow, VStaticEfficient)
        DrawCursor_정압.축동력 = Graph_Calulation.getCurvePt_1(pX, VFlow, Vshaft)

        ' Inverse of the conversions above, rounded to whole pixels.
        VX = CInt(120 - OrgX + pX * ScaleX)
        pYY = DrawCursor_정압.정압
        pYY = CInt(Picture.Height - 40 - pYY * ScaleY * GVar.정압배율)

        cursorPen.Width = 2
        If CURSOR_VISIBLE = True Then
            newG.DrawLine(cursorPen, CInt(VX), 0, CInt(VX), Picture.Height - 40)
        End If
        If CURSOR_VISIBLE = True Then
            newG.DrawLine(cursorPen, 120, CInt(pYY), Picture.Width, CInt(pYY))
        End If


' Also reached after normal flow, where Err.Number is zero, so the message shows only on failure
' and cleanup always runs.
L0:
        If Err.Number Then
            Main_Function.MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        If newG IsNot Nothing Then newG.Dispose()
        If cursorPen IsNot Nothing Then cursorPen.Dispose()
    End Function
End Module
