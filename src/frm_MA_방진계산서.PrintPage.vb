' Draws the anti-vibration calculation sheet as a single printed page and lets the user pick a
' printer before printing. The PrintPage handler reads values from the form's controls and from
' _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD. It draws the title block with HEAD_TITLE_PRINT, then a two-row
' summary, then a 20-row calculation table. A running row position, Y0, is passed to every My_Line
' and My_DrawString call. The shared PRINT_PRECIEW flag decides whether the print is written to
' the user history, and it is cleared once the page has been drawn.
Imports System.Drawing.Printing

Partial Public Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form


    '인쇄 미리보기?

    Private Sub pdoc_PrintPage(sender As Object, _
ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
Handles PrintDocument1.PrintPage

        Static intPageNum As Integer = 1

        Dim g As Graphics
        Dim f As StringFormat
        Dim r As RectangleF
        Dim iListItem As Integer
        Dim iLineMax As Integer
        Dim strRow As String
        '-------------------------------------------------
        Dim Line_Height As SizeF
        Dim X() As Integer
        Dim Y0 As Double

        Dim str As String()
        Dim STR2 As String()
        Dim STR3 As String()
        Dim STR4 As String()
        '--------------------------------------------------

        '인쇄를 위한 좌표
        Dim SecondMarginLeft As Integer  '둘째줄 좌표
        Dim SecondMarginTop As Integer  '둘째줄 좌표

        Dim PrintWidth As Integer  '실제 사용 가능한 출력용지 폭(Height 이나 인쇄방향에 따라 바뀜
        Dim PrintHeight As Integer  '실제 사용 가능한 출력용지 길이

        Dim Temp_i As Integer

        ' The margins are forced to zero on every page, so PrintWidth and PrintHeight equal the
        ' full paper size, and the second margin coordinates are both 0.
        With PrintDocument1.DefaultPageSettings
            .Margins.Left = 0
            .Margins.Top = 0
            .Margins.Right = 0
            .Margins.Bottom = 0
            SecondMarginLeft = .Margins.Left
            SecondMarginTop = .Margins.Top
            PrintHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            PrintWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
        End With

        If PrintDocument1.DefaultPageSettings.Landscape = True Then   '인쇄방향을 구함(가로/세로)
            Temp_i = PrintHeight
            PrintHeight = PrintWidth
            PrintWidth = Temp_i
        End If

        iLineMax = CInt(PrintHeight / pfont.Height)  '한페이지당 출력가능한 라인수
        r = New RectangleF(SecondMarginLeft, SecondMarginTop, PrintWidth, PrintHeight)

        f = New StringFormat(StringFormatFlags.LineLimit)      '추가
        ' The sheet always fits on one page, so each print job raises PrintPage only once.
        e.HasMorePages = False

        If PrintDocument1.DefaultPageSettings.Landscape = True Then   '인쇄방향을 구함(가로/세로)
            Temp_i = PrintHeight
            PrintHeight = PrintWidth
            PrintWidth = Temp_i
        End If

        '------------------------------
        '-----------------------------------
        g = e.Graphics
        Line_Height = g.MeasureString(Trim("123456789"), pfont)
        ' Draws the outer frame from InitLine - 1 to EndLine and from InitCol - 2 to EndCol. The
        ' table rules below reuse InitCol - 2 and EndCol as their left and right ends, so they
        ' meet this frame.
        My_Rect(pfont, InitLine - 1, InitCol - 2, EndLine, EndCol, g, 0, 0, 2)


        ' Y0 counts rows down the page in fractional line units. It starts at the row
        ' HEAD_TITLE_PRINT returns, and each block below advances it by 1, 0.5 or 2.
        Y0 = HEAD_TITLE_PRINT(g, 2, False)
        Y0 = Y0 + 1
        My_Line(pfont, Y0, InitCol - 2, Y0, EndCol, g, 0, 0, 2, 0)
        Y0 = Y0 + 0.5
        ' These are column offsets from InitCol for the two-row summary block: label, value, label
        ' and value at offsets 0, 21, 37 and 62.
        X = New Integer() {0, 21, 37, 62, 70, 93, 102}
        My_DrawString("Vivration Maker", pfont, Y0, InitCol + X(0), g)
        My_DrawString(" " & CBO_MAKER.Text, pfont, Y0, InitCol + X(1), g)
        My_DrawString(" Isolator Type", pfont, Y0, InitCol + X(2), g)

        ' Maps the Korean isolator model held in the record to its English print label. If
        ' CBO_MODEL matches none of the three, strRow is still Nothing when it is drawn.
        If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL = "방진고무" Then
            strRow = " Rubber"
        ElseIf _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL = "스프링마운트" Then
            strRow = " Spring Mount"
        ElseIf _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL = "스프링행거" Then
            strRow = " Spring Hanger"
        End If
        My_DrawString(strRow, pfont, Y0, InitCol + X(3), g)

        Y0 = Y0 + 1
        My_Line(pfont, Y0, InitCol - 2, Y0, EndCol, g, 0, 0, 1, 0)
        Y0 = Y0 + 0.5
        My_DrawString("정적변위량", pfont, Y0, InitCol + X(0), g)
        ' The static deflection value is printed only while CBO_DELTA1 is enabled; otherwise that
        ' cell stays blank.
        If CBO_DELTA1.Enabled = True Then
            My_DrawString(" " & _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1, pfont, Y0, InitCol + X(1), g)
        End If
        My_DrawString(" Total Isolator Qt'y", pfont, Y0, InitCol + X(2), g)
        My_DrawString(" " & _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY, pfont, Y0, InitCol + X(3), g)

        ' These vertical dividers run from Y0 - 2.2 to Y0 + 1.0. That starts just above the rule
        ' over the first summary row and ends at the rule drawn next, so one stroke spans both
        ' summary rows.
        My_Line(pfont, Y0 - 3 + 0.8, InitCol + X(1), Y0 + 0.2 + 0.8, InitCol + X(1), g, 0, 0, 1, 0)
        My_Line(pfont, Y0 - 3 + 0.8, InitCol + X(2), Y0 + 0.2 + 0.8, InitCol + X(2), g, 0, 0, 1, 0)
        My_Line(pfont, Y0 - 3 + 0.8, InitCol + X(3), Y0 + 0.2 + 0.8, InitCol + X(3), g, 0, 0, 1, 0)

        Y0 = Y0 + 1
        My_Line(pfont, Y0, InitCol - 2, Y0, EndCol, g, 0, 0, 1, 0)
        My_Line(pfont, Y0, InitCol - 2, Y0, EndCol, g, 0, 0, 2, 0)
        My_DrawString("VIBRATION CALCULATION", pfont, Y0 + 0.2, 40, g, Sfont)

        Y0 = Y0 + 2
        My_Line(pfont, Y0, InitCol - 2, Y0, EndCol, g, 1, 0, 2, 0)

        ' str, STR2, STR3 and STR4 are parallel 20-element arrays indexed by table row: item name,
        ' code, value and unit. Index 0 is the column header row. Row 12 continues row 11, with
        ' the motor shaft on row 11 and the fan shaft on row 12.
        str = {"ITEM", "Fan Static Weight", "", "Inertia", "Base Weight", "", "Fan + Inertia Base Static Weight", _
               "Safety Factor", "Total Dynamic Weight", "Total Isolator Quantity", "Eatch Isolator Weight", _
               "Isolator Model & Quantity", "", "Spring Constant", "Actual Spring Deflection", "Disturbing Frequency", _
               "Isolator Natural Frequency", "Transmissibility", "Isolator Efficiency", "Isolator Effect"}

        STR2 = {"  CODE ", " BOWt ", "   Wb", "   Wr ", "   Wc", "Le x We", " EIWt ", "   f ", "  TOWt", "   n", " EAWt  " _
                , " MDL  ", "     ", "   K  ", "   d", "  fd   ", "  fn  ", "   TR", "   E  ", "  ΔV"}

        STR3 = {"DESCRIPTION", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
        STR4 = {"UNIT", " Kg", " Kg", " Kg", " Kg", " mm", " Kg", "  %", " Kg", " EA", " Kg", "", "", "Kg/mm", " mm", " Hz", " Hz", "", "  %", " dB"}

        ' Fills the value column from the calculated labels. Row 5 joins the two size fields, so
        ' 1200 and 800 give "1200 x 800" before Str8 is applied.
        STR3(1) = Str8(lbl_BOWT.Text)
        STR3(2) = Str8(WEIGHT_BASE.Text)
        STR3(3) = Str8(WEIGHT_BKT.Text)
        STR3(4) = Str8(WEIGHT_CONCRET.Text)
        STR3(5) = Str8(SIZE_1.Text & " x " & SIZE_2.Text)
        STR3(6) = Str8(lbl_EIWT.Text)
        STR3(7) = Str8(lbl_f.Text)
        STR3(8) = Str8(lbl_TOWT.Text)
        STR3(9) = Str8(lbl_n.Text)
        STR3(10) = Str8(lbl_EAWT.Text)
        STR3(11) = Str8(lbl_MDL_M.Text)
        STR3(12) = Str8(lbl_MDL_F.Text)
        STR3(13) = Str8(lbl_K.Text)
        STR3(14) = Str8(lbl_d.Text)
        STR3(15) = Str8(lbl_fd.Text)
        STR3(16) = Str8(lbl_fn.Text)
        STR3(17) = Str8(lbl_TR.Text)
        STR3(18) = Str8(lbl_E.Text)
        STR3(19) = Str8(lbl_deltaV.Text)


        ' The column rules at x = 47, 57, 91 and 103 extend LINE_HEIGHT_SCALE * 20 below Y0. That
        ' covers rows 0 through 19.
        My_Line(pfont, Y0, 47, Y0 + LINE_HEIGHT_SCALE * (19 + 1), 47, g, 1, 0, 1, 0)
        My_Line(pfont, Y0, 57, Y0 + LINE_HEIGHT_SCALE * (19 + 1), 57, g, 1, 0, 1, 0)
        My_Line(pfont, Y0, 91, Y0 + LINE_HEIGHT_SCALE * (19 + 1), 91, g, 1, 0, 1, 0)
        My_Line(pfont, Y0, 103, Y0 + LINE_HEIGHT_SCALE * (19 + 1), 103, g, 1, 0, 1, 0)
        My_DrawString("REMARK", pfont, Y0, 107, g)

        For iListItem = 0 To 19

            ' Rows 2 to 5 are the sub-rows of the inertia base. Their sub-labels go at x = 35, and
            ' row 2 draws a divider at x = 33 down to row 6 to separate them from the item column.
            If iListItem = 2 Then
                My_DrawString("Base", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 35, g)
                My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 33, Y0 + LINE_HEIGHT_SCALE * (6), 33, g, 1, 0, 1, 0)

            ElseIf iListItem = 3 Then
                My_DrawString("Bracket", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 35, g)

            ElseIf iListItem = 4 Then
                My_DrawString("Concrete", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 35, g)

            ElseIf iListItem = 5 Then
                My_DrawString("Size", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 35, g)

            End If

            ' Rows 3 to 5 start their top rule at x = 33, which leaves the item cell above them
            ' open. Row 12 starts at x = 57, which merges the item and code cells of rows 11 and
            ' 12.
            If iListItem > 2 And iListItem <= 5 Then
                My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 33, Y0 + LINE_HEIGHT_SCALE * iListItem, EndCol, g, 1, 0, 1, 0)
            ElseIf iListItem = 12 Then
                My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 57, Y0 + LINE_HEIGHT_SCALE * iListItem, EndCol, g, 1, 0, 1, 0)
            Else
                My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, InitCol - 2, Y0 + LINE_HEIGHT_SCALE * iListItem, EndCol, g, 1, 0, 1, 0)
            End If

            If iListItem = 0 Then
                My_DrawString(str(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 23, g)
            ElseIf iListItem = 11 Then
                ' The item name and code of row 11 are shifted down by one line unit so that they
                ' sit across the merged rows 11 and 12.
                My_DrawString(str(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem + 1, InitCol, g)
            ElseIf iListItem = 12 Then
            Else
                My_DrawString(str(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, InitCol, g)
            End If


            If iListItem = 11 Then
                My_DrawString(STR2(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem + 1, 48, g)
                My_DrawString("Motor축", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 58, g)
                ' This divider between the shaft labels and their values runs from row 11 to row
                ' 13, spanning both shaft rows.
                My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 66, Y0 + LINE_HEIGHT_SCALE * (iListItem + 2), 66, g, 1, 0, 1, 0)
            ElseIf iListItem = 12 Then
                My_DrawString(" Fan축", pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 58, g)
            Else
                My_DrawString(STR2(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 48, g)
            End If


            If iListItem = 11 Or iListItem = 12 Then
                My_DrawString(STR3(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 67, g)
            Else
                My_DrawString(STR3(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 67, g)
            End If

            My_DrawString(STR4(iListItem), pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, 95, g)


        Next iListItem
        ' When the For loop ends, iListItem is 20, so this closes the table under row 19. The
        ' disclaimer below is drawn at that same position.
        My_Line(pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, InitCol - 2, Y0 + LINE_HEIGHT_SCALE * iListItem, EndCol, g, 1, 0, 1, 0)

        strRow = "본 계산은 이론식에 근거한 것이므로 실제 측정치와 오차가 발생할 수 있습니다."
        My_DrawString(strRow, pfont, Y0 + LINE_HEIGHT_SCALE * iListItem, InitCol, g, Mfont)

        ' Only a real print is recorded in the user login history; a preview is not.
        If PRINT_PRECIEW = False Then
            USER_LOGIN_HST("방진계산서 출력", "인쇄출력")
        End If

        ' The flag is cleared after any rendered page, so a later print is logged unless the flag
        ' is set again first.
        If PRINT_PRECIEW = True Then
            PRINT_PRECIEW = False
        End If
    End Sub
    Private Sub 프린터선택ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 프린터선택ToolStripMenuItem.Click

        ' Printing starts only when PREINTER_SELECT returns True.
        If (PREINTER_SELECT()) Then
            PRINT_PRINTER()
        End If

    End Sub
End Class
