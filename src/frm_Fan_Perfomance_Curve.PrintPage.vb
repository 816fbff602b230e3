' Builds a two-page fan data sheet through the form's PrintDocument. Page one holds the operating
' conditions, construction, accessory, material, loading, painting and motor tables and the notes;
' page two holds the sound power table and the performance curve. BeginPrint resets the page
' counter, and each PrintPage call draws the page that counter selects, sets HasMorePages and
' advances the counter, so a job produces two pages. Values come from the shared record
' _Main_Form_TABLE_T_REC and from the selected SearchData entry, placed on a row/column grid
' through My_DrawString and My_Line. Each table stores the rows of its horizontal rules in SLINE
' and then draws its vertical separators between chosen pairs of those rows.
Imports _Dorrerix_Fan_Design.Graph_Calulation
Imports _Dorrerix_Fan_Design.DataBase_Control
Imports _Dorrerix_Fan_Design.Mod_Curve_CALCULATION
Imports _Dorrerix_Fan_Design.Mod_Common
Imports _Dorrerix_Fan_Design.Mod_Fan_Define_Rec_Var
Imports _Dorrerix_Fan_Design.Mod_Fan_Design_DbRead
Imports _Dorrerix_Fan_Design._FAN__Record_Define

Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based page number of the job in progress: 0 selects the conditions tables and 1 selects
    ''' the sound table and curve. Only BeginPrint and the end of PrintPage write it.
    ''' </summary>
    Private PrintPageIndex As Integer = 0

    ''' <summary>
    ''' PrintDocument raises BeginPrint once per job before the first PrintPage, and a preview
    ''' renders through the same events. Printing and previewing therefore both start from the
    ''' conditions page, even when an earlier job stopped after page one.
    ''' </summary>
    Private Sub pdoc_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintPageIndex = 0
    End Sub

    ''' <summary>
    ''' Draws one page per call, and PrintDocument keeps calling it while HasMorePages is True. All
    ''' output goes through this call's e.Graphics, which is valid only until the handler returns.
    ''' </summary>
    Private Sub pdoc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The page index is kept in PrintPageIndex between PrintPage calls of this form instance. It
        ' changes only at the end of this handler, which makes page one and page two alternate.
        ' BeginPrint sets it back to 0, so every job starts on page one.
        Dim PAGE_IDX As Integer = PrintPageIndex
        Dim SF As StringFormat
        ' Inside this With block, .MeasureString and .DrawString act on the page Graphics. The
        ' nested With PS only covers the margin assignments.
        With e.Graphics
            ' PS points at the document's default settings, the same settings the two Landscape
            ' checks below read.
            Dim PS As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings
            With PS
                ' With all four margins at 0, Left_Margin and Top_Margin become 0 and the
                ' subtractions below leave the raw paper size. PaperSize is given in hundredths of
                ' an inch, so an A4 sheet yields a width of 827 and a height of 1169.
                .Margins.Left = 0
                .Margins.Top = 0
                .Margins.Right = 0
                .Margins.Bottom = 0
            End With

            Dim Left_Margin As Integer = PS.Margins.Left
            Dim Top_Margin As Integer = PS.Margins.Top
            ' Paper size minus margins. Because the margins were just zeroed, these equal
            ' PaperSize.Height and PaperSize.Width.
            Dim Page_Height As Integer = PS.PaperSize.Height - PS.Margins.Top - PS.Margins.Bottom
            Dim Page_Width As Integer = PS.PaperSize.Width - PS.Margins.Left - PS.Margins.Right

            ' PaperSize does not follow the Landscape flag, so for a landscape job the two values
            ' are exchanged: 827 wide by 1169 high becomes 1169 wide by 827 high.
            If PrintDocument1.DefaultPageSettings.Landscape Then
                Dim Temp As Integer = Page_Height
                Page_Height = Page_Width
                Page_Width = Temp
            End If

            ' Page_Height divided by the font's line height gives a Double. Assigning it to an
            ' Integer rounds to the nearest value, with ties to even, instead of truncating: 1169
            ' / 18 = 64.94 becomes 65.
            Dim PMAXLINE As Integer = Page_Height / pfont.Height
            ' PaperRect is built while Page_Width and Page_Height still hold the
            ' landscape-adjusted order.
            Dim PaperRect As RectangleF = New RectangleF(Left_Margin, Top_Margin, Page_Width, Page_Height) 'Printer에서 Print할 수 있는 영역.
            ' A new StringFormat with LineLimit is created on every page and disposed at the end
            ' of this handler.
            SF = New StringFormat(StringFormatFlags.LineLimit)
            ' The second exchange puts Page_Height and Page_Width back into portrait order.
            ' PaperRect, built above, keeps the swapped values.
            If PrintDocument1.DefaultPageSettings.Landscape Then
                '확대시킨 값 조절 후 Width, Height를 맞바꿈.
                Dim CS As Integer = Page_Height
                Page_Height = Page_Width
                Page_Width = CS
            End If

            '사이즈 비교


            Dim SIZE As SizeF = .MeasureString(Trim("123456789"), pfont)

            ' My_Rect gets InitLine - 1 to EndLine and InitCol - 2 to EndCol. Every full-width
            ' rule below also runs from InitCol - 2 to EndCol, so they share its left and right
            ' ends.
            My_Rect(pfont, InitLine - 1, InitCol - 2, EndLine, EndCol, e.Graphics, 0, 0, 2)

            ' HEAD_TITLE_PRINT receives the page index, and its return value becomes DSIZE. DSIZE
            ' is the running row coordinate passed as the vertical position to every My_DrawString
            ' and My_Line call below, and it advances by 1 for each table row.
            Dim DSIZE = HEAD_TITLE_PRINT(e.Graphics, PAGE_IDX, False)
            ' SLINE holds the row coordinates of the current table's horizontal rules. Once a
            ' table's rows are drawn, each vertical separator is a My_Line from one SLINE entry to
            ' another at a fixed column. Every table reuses the entries from index 0, so an index
            ' only has meaning within one table; the highest index written is 12.
            Dim SLINE(20) As Double
            ' LH places each inner rule 0.2 row above the text row it precedes. A row drawn at
            ' DSIZE = 12 gets its rule at 11.8, between it and the row before.
            Dim LH As Double = 0.2

            ' Page one carries the four specification tables and the notes; the Else branch draws
            ' page two.
            If PAGE_IDX = 0 Then

                ' Subtracting 0.4 and then adding 1.4 gives a net step of one row. If
                ' HEAD_TITLE_PRINT returned 5, the title is drawn at 5.0 and the table's top rule
                ' at 6.0.
                DSIZE = DSIZE - 0.4

                My_DrawString("OPERATING CONDITIONS", pfont, DSIZE + 0.4, 25, e.Graphics, Sfont)
                DSIZE = DSIZE + 1.4

                My_Line(pfont, DSIZE, InitCol - 2, DSIZE, EndCol, e.Graphics, 0, 0, 2, 0)
                ' SLINE(0) is the table's top edge, where the vertical separators that span the
                ' full height begin.
                SLINE(0) = DSIZE

                ' The first text row sits 0.2 below the top rule, the same gap LH leaves above
                ' every later row.
                DSIZE = DSIZE + 0.2

                ' ITEM_LOC holds column offsets from InitCol, and a cell runs from one entry to
                ' the next. Entry 0 is -1, so labels start one column left of InitCol. In the
                ' right-hand block, entries 6 to 9 are label, EX_PRINT text, number (90) and unit
                ' (101).
                Dim ITEM_LOC() As Integer = {-1, 17, 24, 28, 47, 53, 60, 76, 90, 101}   'Table 열 자동 계산

                My_DrawString("Handled Gas", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString("Air", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("Capacity(Air Volume)", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                ' The value is tested as text for a '.', so a fractional value keeps its digits.
                ' Only the integer part goes through "#,##0" and the fraction is appended
                ' unchanged: 12345.678 becomes "12,345" + "." + "678" = "12,345.678". Without a
                ' point the whole value is grouped, so 12345 becomes "12,345". The pressure rows
                ' below repeat this pattern.
                If CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT).Contains(".") Then
                    Dim MSG2 = CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT).Split(".")
                    My_DrawString(StrConvert(Format(Val(MSG2(0)), "#,##0") + "." + MSG2(1), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                Else
                    My_DrawString(StrConvert(Format(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT, "#,##0"), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                End If

                ' The unit text comes from its own field. It is placed at ITEM_LOC(9) = 101,
                ' eleven columns right of the number at 90.
                My_DrawString(GET_UNIT_DISP(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)

                DSIZE = DSIZE + 1
                My_DrawString("Purpose", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                ' EX_PRINT receives the field name as text together with the stored value. Every
                ' coded field on this page is printed this way.
                My_DrawString(EX_PRINT("DESIGN_OPER_PURPOSE", _Main_Form_TABLE_T_REC.DESIGN_OPER_PURPOSE), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString("Inlet Pressure", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString(EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)

                If CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_INPUT).Contains(".") Then
                    Dim MSG2 = CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_INPUT).Split(".")
                    My_DrawString(StrConvert(Format(Val(MSG2(0)), "#,##0") + "." + MSG2(1), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                Else
                    My_DrawString(StrConvert(Format(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_INPUT, "#,##0"), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)

                End If


                My_DrawString(GET_UNIT_DISP(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                ' The rule is drawn after this row's text at DSIZE - LH, so it lies between the
                ' Handled Gas row and the Purpose row. SLINE(1) keeps that row as the top of the
                ' separators at columns 7, 8 and 9.
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(1) = DSIZE - LH

                DSIZE = DSIZE + 1
                My_DrawString("Design Air Temp.", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.DESIGN_OPER_TEMP, 4, False), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("℃", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString("Operation Air Temp.", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.DESIGN_OPER_TEMP_OPERATION, 5, False), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString("℃", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)

                My_DrawString("Outlet Pressure", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                ' The Outlet Pressure row shows the EX_PRINT text of DESIGN_OPER_AIR_TOT_PRESS in
                ' column 7 and the same field as the number in column 8. The unit comes from
                ' DESIGN_OPER_AIR_PRESS_UNIT, which the Inlet and Total rows share.
                My_DrawString(EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                If CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS).Contains(".") Then
                    Dim MSG2 = CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS).Split(".")
                    My_DrawString(StrConvert(Format(Val(MSG2(0)), "#,##0") + "." + MSG2(1), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                Else
                    My_DrawString(StrConvert(Format(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS, "#,##0"), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                End If

                My_DrawString(GET_UNIT_DISP(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(2) = DSIZE - LH


                DSIZE = DSIZE + 1
                My_DrawString("Relative Humidity", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.DESIGN_OPER_REL_HUMIDYTY, 4, False), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("%", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString("Specific Weight", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.DESIGN_OPER_SPEC_WEIGHT, 5, False), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString("kgf/㎥", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString("Total Pressure", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                ' The Total Pressure number comes from DESIGN_OPER_AIR_PRESS_SUM, while its
                ' column-7 text comes from DESIGN_OPER_AIR_TOT_PRESS.
                My_DrawString(EX_PRINT("DESIGN_OPER_AIR_TOT_PRESS", _Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_TOT_PRESS), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                If CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_SUM).Contains(".") Then
                    Dim MSG2 = CStr(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_SUM).Split(".")
                    My_DrawString(StrConvert(Format(Val(MSG2(0)), "#,##0") + "." + MSG2(1), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                Else
                    My_DrawString(StrConvert(Format(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_SUM, "#,##0"), 10, False), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                End If

                My_DrawString(GET_UNIT_DISP(_Main_Form_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(3) = DSIZE - LH


                DSIZE = DSIZE + 1
                My_DrawString("Operation Type", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                ' The operation type and the prime mover are fixed texts with a filled box; no
                ' record field is read for them.
                My_DrawString(" ■ CONTINOUS", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString("Prime mover", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("■ Motor Drive", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                My_DrawString("Power Trans", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                '< ComboBox Index >
                '0: 간접
                '1: 직결
                '2: 커플링
                If _Main_Form_TABLE_T_REC.FAN_MOTOR_DESC.Contains("커플링") Then
                    My_DrawString(EX_PRINT("POWER TRANS", 2).Replace("  ", ""), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                ElseIf _Main_Form_TABLE_T_REC.FAN_MOTOR_DESC.Contains("직결") Then
                    My_DrawString(EX_PRINT("POWER TRANS", 1).Replace("  ", ""), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                Else
                    My_DrawString(EX_PRINT("POWER TRANS", 0).Replace("  ", ""), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                End If

                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(4) = DSIZE - LH

                DSIZE = DSIZE + 1
                My_DrawString("Installation", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(EX_PRINT("DESIGN_OPER_INSTALL", _Main_Form_TABLE_T_REC.DESIGN_OPER_INSTALL), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(5) = DSIZE - LH

                ' One more row step places the closing rule below the Installation row. That rule
                ' has weight 2, like the top rule, while inner rules use 1.
                DSIZE = DSIZE + 1

                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 2, 0)

                ' ITEM_LOC(1) and ITEM_LOC(6) run the full height, from SLINE(0) to the bottom
                ' rule. ITEM_LOC(2) runs only from SLINE(2) to SLINE(4), across the temperature
                ' and humidity rows whose ℃ and % units sit in that column.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(1), DSIZE - LH, InitCol + ITEM_LOC(1), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(2), SLINE(4), InitCol + ITEM_LOC(2), e.Graphics, 0, 0, 1, 0)
                ' Columns 3 and 4 reach SLINE(5), one row further than columns 2 and 5, because
                ' the Operation Type row also has Prime mover at column 3 and its value at column
                ' 4. The Installation row has no cells there.
                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(3), SLINE(5), InitCol + ITEM_LOC(3), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(4), SLINE(5), InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(5), SLINE(4), InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(6), DSIZE - LH, InitCol + ITEM_LOC(6), e.Graphics, 0, 0, 1, 0)
                ' In the right block, column 7 spans Purpose through Operation Type. Columns 8 and
                ' 9 stop at SLINE(4) because the Operation Type row has no number or unit.
                My_Line(pfont, SLINE(1), InitCol + ITEM_LOC(7), SLINE(5), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(1), InitCol + ITEM_LOC(8), SLINE(4), InitCol + ITEM_LOC(8), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(1), InitCol + ITEM_LOC(9), SLINE(4), InitCol + ITEM_LOC(9), e.Graphics, 0, 0, 1, 0)

                '구조 특성
                My_DrawString("CONSTRUCTION FEATURES", pfont, DSIZE + 0.2, 25, e.Graphics, Sfont)
                ' As with the first table, the title sits 0.2 below the previous bottom rule and
                ' the new top rule lies 1.4 below it.
                DSIZE = DSIZE + 1.4

                My_Line(pfont, DSIZE, InitCol - 2, DSIZE, EndCol, e.Graphics, 0, 0, 2, 0)
                SLINE(0) = DSIZE

                DSIZE = DSIZE + 0.2

                ' This is the column set of the construction table. ITEM_LOC(8) = 102 is where
                ' both bearing numbers are printed.
                ITEM_LOC = {-1, 15, 35, 48, 55, 70, 85, 92, 102}   'Table 열 자동 계산

                My_DrawString("Fan Impeller", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(_Main_Form_TABLE_T_REC.CONST_IMPPELLER_TYPE, pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Casing Split", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString(EX_PRINT("CONST_CASING_SPLIT", _Main_Form_TABLE_T_REC.CONST_CASING_SPLIT).Replace("  ", ""), pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                ' DSIZE was raised by 0.2 after SLINE(0) was set, so DSIZE - 0.2 gives back the
                ' same top-rule row.
                SLINE(0) = DSIZE - 0.2

                DSIZE = DSIZE + 1
                My_DrawString("Inlet Type", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(EX_PRINT("CONST_INLET_TYPE", _Main_Form_TABLE_T_REC.CONST_INLET_TYPE), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Loade Side at Bearing Number", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(_Main_Form_TABLE_T_REC.CONST_BEARING_POWER_SIDE, pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                SLINE(1) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)


                DSIZE = DSIZE + 1
                My_DrawString("Fan Model Name", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                ' The model name is built from FanInitial, FAN_SIZE and Fan_DType joined with "-"
                ' and stored back into the selected SearchData entry before it is printed. Initial
                ' "AB", size 500 and type "C" give "AB-500-C". Printing therefore changes
                ' MODEL_NAME of that entry.
                With SearchData(SelectedModelIndex).FAN_DEFINE_REC
                    .MODEL_NAME = _FAN_INFO_REC(_Main_Form_TABLE_T_REC.FAN_INFO_NO).FanInitial + "-" + CStr(SearchData(SelectedModelIndex).FAN_DEFINE_REC.FAN_SIZE) + "-" + _FAN_INFO_REC(_Main_Form_TABLE_T_REC.FAN_INFO_NO).Fan_DType
                End With
                My_DrawString(SearchData(SelectedModelIndex).FAN_DEFINE_REC.MODEL_NAME, pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Un Loade Side at Bearing Number", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(_Main_Form_TABLE_T_REC.CONST_BEARING_POWER_SIDE_UN, pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                SLINE(2) = DSIZE - LH
                ' The rule is broken between ITEM_LOC(4) and ITEM_LOC(5), and the two following
                ' rules repeat that gap. This leaves one tall cell in that column for the Bearing
                ' Number label, which is drawn two rows further down.
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(5), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                ' Labels drawn at DSIZE + 0.5 sit halfway between this row and the next, centred
                ' in a cell shared by two rows. The rule under this row therefore starts at
                ' ITEM_LOC(1) for Impeller and skips columns 4 to 6 for Cooling Method.
                My_DrawString("Impeller", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString("Diameter", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.CONST_IMPPELLER_DIA, 12, False), pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(" mm", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("Bearing Number", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString("Cooling Method", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(EX_PRINT("CONST_COOLING_METHOD", _Main_Form_TABLE_T_REC.CONST_COOLING_METHOD).Replace("  ", ""), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                SLINE(3) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(5), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Impeller Tip Speed", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.CONST_IMPPELLER_TIP_SPEED, 12, False), pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(" m/s", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("Water", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)


                ' Column 7 stays empty when CONST_COOLING_METHOD is 0, but the L/min unit is
                ' printed in every case.
                If _Main_Form_TABLE_T_REC.CONST_COOLING_METHOD <> 0 Then '[없음]이어도 값이 있으니까 수정
                    My_DrawString(_Main_Form_TABLE_T_REC.CONST_COOLING_WATER_LPM, pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                End If
                My_DrawString("L/min", pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                SLINE(4) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(1), DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(6), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Size of", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString("Fan Inlet Dimension", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.CONST_SIZE_INLET, 12, False), pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(" mm", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("Lubricant Type", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                ' Replace(" ", "") removes every space, unlike the double-space Replace used for
                ' the casing split and cooling method. "A B" becomes "AB" here but stays "A B"
                ' there.
                My_DrawString(EX_PRINT("CONST_LUBRICANT_TYPE", _Main_Form_TABLE_T_REC.CONST_LUBRICANT_TYPE).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                SLINE(5) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(5), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Fan Outlet Dimension", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.CONST_SIZE_OUTLET, 12, False), pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(" mm", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString("Shaft Seal", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString(EX_PRINT("CONST_SHAFT_SEAL", _Main_Form_TABLE_T_REC.CONST_SHAFT_SEAL).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                SLINE(6) = DSIZE - LH
                ' This rule starts at ITEM_LOC(1), so the "Size of" label, drawn at +0.5, covers
                ' both dimension rows.
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(1), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                ' Columns ITEM_LOC(2) + 1 and ITEM_LOC(3) start at SLINE(3). They bound only the
                ' Diameter, Tip Speed and two dimension rows, where the numeric values and their
                ' mm or m/s units are printed.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(1), DSIZE - LH, InitCol + ITEM_LOC(1), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(3), InitCol + ITEM_LOC(2) + 1, DSIZE - LH, InitCol + ITEM_LOC(2) + 1, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(3), InitCol + ITEM_LOC(3), DSIZE - LH, InitCol + ITEM_LOC(3), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(4), DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(5), DSIZE - LH, InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 1, 0)
                ' Column 6 spans the Cooling Method, Water and Lubricant rows (SLINE(3) to
                ' SLINE(6)). Columns 7 and 8 span only the Water row, from SLINE(4) to SLINE(5),
                ' so they box the L/min value.
                My_Line(pfont, SLINE(3), InitCol + ITEM_LOC(6), SLINE(6), InitCol + ITEM_LOC(6), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(4), InitCol + ITEM_LOC(7), SLINE(5), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(4), InitCol + ITEM_LOC(8), SLINE(5), InitCol + ITEM_LOC(8), e.Graphics, 0, 0, 1, 0)

                ' Column 8 runs from SLINE(1) to SLINE(3) and separates the two bearing-side
                ' labels from their numbers.
                My_Line(pfont, SLINE(1), InitCol + ITEM_LOC(8), SLINE(3), InitCol + ITEM_LOC(8), e.Graphics, 0, 0, 1, 0)

                ' The balancing and vibration notes are fixed text; no record field is read for
                ' this row.
                My_DrawString("Impeller Balancing Grade KS B ISO 14694:2004 BV-4, G2.5", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(" Vibration Bearing KS B ISO 14694: 2004, BV-3RMS", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)

                SLINE(6) = DSIZE - LH
                DSIZE = DSIZE + 1
                ' The double rule closes the construction table. The ITEM_LOC(4) line drawn from
                ' SLINE(0) reaches down to it through the standards row and splits the two notes.
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 2, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(4), DSIZE - LH, InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)

                ' This column set serves the accessory, materials, loading and painting blocks.
                ' Entries 0 to 4 belong to the left half and 5 onward to the right half. Entry 11
                ' (109) only serves as the right edge when StrConvert widths are computed.
                ITEM_LOC = {-1, 15, 20, 30, 40, 55, 68, 80, 87, 94, 101, 109}   'Table 열 자동 계산

                My_DrawString("ACCESSORY", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, Nfont)
                My_DrawString("MATERIALS", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, Nfont)

                DSIZE = DSIZE + 1
                ' SLINE(0) here and SLINE(1) at the end of this row both take DSIZE - LH with the
                ' same DSIZE. Both therefore mark the rule under the ACCESSORY and MATERIALS
                ' titles.
                SLINE(0) = DSIZE - LH
                My_DrawString("Anti Vibration", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(0), e.Graphics)
                ' Any nonzero ACCESSORY_VIVRATION_YESNO counts as Yes. The No and Yes boxes take
                ' this row and the next, and the filled box marks the stored choice.
                If _Main_Form_TABLE_T_REC.ACCESSORY_VIVRATION_YESNO <> 0 Then
                    My_DrawString("□ No", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                    My_DrawString("■Yes", pfont, DSIZE + 1, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                Else
                    My_DrawString("■ No", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                    My_DrawString("□Yes", pfont, DSIZE + 1, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                End If

                My_DrawString(" Type", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(" Base", pfont, DSIZE + 1, InitCol + ITEM_LOC(2), e.Graphics)
                Dim ACC_TYP = ""

                If _Main_Form_TABLE_T_REC.ACCESSORY_VIVRATION_YESNO <> 0 Then '[없음]이어도 값이 있으니까 수정
                    ACC_TYP = EX_PRINT("ACCESSORY_VIVRATION_TYPE", _Main_Form_TABLE_T_REC.ACCESSORY_VIVRATION_TYPE).Replace(" ", "")
                    ' Spaces are removed before the two renames, so the search strings are written
                    ' without spaces. If the order were reversed, text that still contains spaces
                    ' would not match.
                    ACC_TYP = ACC_TYP.Replace("Springmount", "Spring")
                    ACC_TYP = ACC_TYP.Replace("HangerSpring", "Hanger")

                    My_DrawString(ACC_TYP, pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                    My_DrawString(EX_PRINT("ACCESSORY_VIVRATION_BASE_YESNO", _Main_Form_TABLE_T_REC.ACCESSORY_VIVRATION_BASE_YESNO).Replace(" ", ""), pfont, DSIZE + 1, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                Else
                    ' With the option off, the stored type and base values are not shown; EX_PRINT
                    ' receives -1 in their place.
                    ACC_TYP = EX_PRINT("ACCESSORY_VIVRATION_TYPE", -1).Replace(" ", "")
                    ACC_TYP = ACC_TYP.Replace("Springmount", "Spring")
                    ACC_TYP = ACC_TYP.Replace("HangerSpring", "Hanger")

                    My_DrawString(ACC_TYP, pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                    My_DrawString(EX_PRINT("ACCESSORY_VIVRATION_BASE_YESNO", -1).Replace(" ", ""), pfont, DSIZE + 1, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                End If

                My_DrawString(" Casing", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                ' StrConvert receives the cell width in columns. For the left material values it
                ' is ITEM_LOC(7) - ITEM_LOC(6) = 80 - 68 = 12. For the right ones it is
                ' ITEM_LOC(11) - ITEM_LOC(9) = 109 - 94 = 15, which spans the column at
                ' ITEM_LOC(10).
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_CASING, ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString(" Impeller", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_IMPELLER, ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)

                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(1) = DSIZE - LH

                DSIZE = DSIZE + 1
                My_DrawString(" Boss(Hub)", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_BOSS, ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString(" Shaft", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_SHAFT, ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                ' This rule starts at ITEM_LOC(1), so the Anti Vibration label cell, drawn at
                ' +0.5, stays whole over its two rows.
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(1), DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(2) = DSIZE - LH

                DSIZE = DSIZE + 1
                My_DrawString("Silencer", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(EX_PRINT("INLET_OUTLET", _Main_Form_TABLE_T_REC.ACCESSORY_SILENCER).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString("Bird Screen", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                My_DrawString(EX_PRINT("INLET_OUTLET", _Main_Form_TABLE_T_REC.ACCESSORY_BIRD_SCREEN).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                My_DrawString(" Damper", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_DAMPER, ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString(" Joint", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_JOINT, ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                SLINE(3) = DSIZE - LH

                DSIZE = DSIZE + 1
                My_DrawString("Filter", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(EX_PRINT("INLET_OUTLET", _Main_Form_TABLE_T_REC.ACCESSORY_FILTER).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString("Access Door", pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_ACCESS_DOOR).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)

                My_DrawString(" Fan Base", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_FANBASE, ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString("Isolator Base", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MATERIAL_ISOLATOR_BASE, ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)

                SLINE(4) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Joint Postion & Type", pfont, DSIZE, InitCol - 2, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("ACCESSORY_JOINT_POSITION", _Main_Form_TABLE_T_REC.ACCESSORY_JOINT_POSITION).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)

                ' The joint type is printed from the record only when a joint position other than
                ' 0 is stored; otherwise EX_PRINT receives -1.
                If _Main_Form_TABLE_T_REC.ACCESSORY_JOINT_POSITION <> 0 Then
                    My_DrawString(EX_PRINT("ACCESSORY_JOINT_TYPE", _Main_Form_TABLE_T_REC.ACCESSORY_JOINT_TYPE).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                Else
                    My_DrawString(EX_PRINT("ACCESSORY_JOINT_TYPE", -1).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics, ssfont)
                End If

                ' LOADING DATA sits in the materials half of the Joint row. The separators at
                ' columns 6, 7 and 9 stop at SLINE(5), above this row, so the title runs across
                ' them.
                My_DrawString("LOADING DATA", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, Nfont)

                SLINE(5) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1


                ' The "Damper" and "Weight" labels at +0.5 are centred over two rows. Their
                ' sub-labels sit seven columns further right: Inlet and Outlet at ITEM_LOC(0) + 7
                ' = 6, and Fan and Driver at ITEM_LOC(5) + 7 = 62.
                My_DrawString("Damper", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString("Inlet", pfont, DSIZE, InitCol + ITEM_LOC(0) + 7, e.Graphics)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_INLET_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                If _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_INLET_YESNO <> 0 Then
                    ' From this row down, the left-half middle column starts at ITEM_LOC(3) - 4 =
                    ' 26 instead of 30. This matches the separator drawn at that column from
                    ' SLINE(6) to the bottom.
                    My_DrawString(EX_PRINT("ACCESSORY_DAMPER_INLET_TYPE", _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_INLET_TYPE).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                Else
                    My_DrawString(EX_PRINT("ACCESSORY_DAMPER_INLET_TYPE", -1).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                End If


                My_DrawString(" Weight", pfont, DSIZE + 0.5, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString(" Fan", pfont, DSIZE, InitCol + ITEM_LOC(5) + 7, e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.LOADING_WEIGHT_FAN, 9, False), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)

                My_DrawString(" kg", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                ' ETC and Total share column ITEM_LOC(8). Their values go at ITEM_LOC(9) with
                ' width 5 and their kg units at ITEM_LOC(10).
                My_DrawString(" ETC", pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.LOADING_WEIGHT_ETC, 5, False), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)

                My_DrawString(" kg", pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics)
                SLINE(6) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                My_DrawString("Outlet", pfont, DSIZE, InitCol + ITEM_LOC(0) + 7, e.Graphics)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                If _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_YESNO <> 0 Then
                    My_DrawString(EX_PRINT("ACCESSORY_DAMPER_OUTLET_TYPE", _Main_Form_TABLE_T_REC.ACCESSORY_DAMPER_OUTLET_TYPE).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                Else
                    My_DrawString(EX_PRINT("ACCESSORY_DAMPER_OUTLET_TYPE", -1).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                End If

                My_DrawString(" Driver", pfont, DSIZE, InitCol + ITEM_LOC(5) + 7, e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.LOADING_WEIGHT_DRIVER, 9, False), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics)
                My_DrawString(" kg", pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString(" Total", pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.LOADING_WEIGHT_TOTAL, 5, False), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)

                My_DrawString(" kg", pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics)
                SLINE(7) = DSIZE - LH

                ' These rules stop short on the left of both halves: one starts at ITEM_LOC(0) + 7
                ' and the other at ITEM_LOC(5) + 8. The Damper and Weight label cells therefore
                ' stay merged across the two rows.
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(0) + 7, DSIZE - LH, InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, DSIZE - LH, InitCol + ITEM_LOC(5) + 8, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1

                My_DrawString("Disconnection Switch", pfont, DSIZE, InitCol - 2, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_DISCONNECTION_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString(" Counter Flange", pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_COUNTER_FLANGE_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                ' PAINTING DATA sits in the materials half of the Disconnection Switch row, above
                ' the four painting columns.
                My_DrawString("PAINTING DATA", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, Nfont)
                SLINE(8) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                ' These short separators, from SLINE(6) to SLINE(8), close the sub-label cells
                ' next to the merged Damper and Weight labels.
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(0) + 7, SLINE(8), InitCol + ITEM_LOC(0) + 7, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(5) + 8, SLINE(8), InitCol + ITEM_LOC(5) + 8, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                My_DrawString("Local Operating Panel", pfont, DSIZE, InitCol - 2, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_LOCAL_OPERATING_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString(" Fan Casing Drain", pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_FAN_CASING_DRAIN_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                ' The header widths are 68-55=13, 80-68=12, 94-80=14 and 109-94=15 columns. Column
                ' 8 (87) is skipped in the painting rows, so the 2'nd cell spans 80 to 94.
                My_DrawString(StrConvert("Primer", ITEM_LOC(6) - ITEM_LOC(5), True), pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics, ssfont)
                My_DrawString(StrConvert(" 1'st", ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, ssfont)
                My_DrawString(StrConvert(" 2'nd", ITEM_LOC(9) - ITEM_LOC(7), True), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                My_DrawString(StrConvert("Final(DRY)", ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)
                SLINE(9) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Set Anchor Blot & Nut", pfont, DSIZE, InitCol - 2, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_SET_ANCHOR_BOLTNUT_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)

                My_DrawString(" Spare Part", pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_SPARE_PART_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                ' The ㎛ unit is appended before StrConvert, so the cell width covers the number
                ' and the unit together.
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.PAINTING_PRIMER + " ㎛", ITEM_LOC(6) - ITEM_LOC(5), True), pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics, ssfont)

                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.PAINTING_PRIMER_1ST + " ㎛", ITEM_LOC(7) - ITEM_LOC(6), True), pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.PAINTING_PRIMER_2ND + " ㎛", ITEM_LOC(9) - ITEM_LOC(7), True), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.PAINTING_PRIMER_FINAL + " ㎛", ITEM_LOC(11) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)
                SLINE(10) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                My_DrawString("Louver-Gooseneck Type", pfont, DSIZE, InitCol - 2, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_LOUVER_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, ssfont)
                My_DrawString(" Belt cover", pfont, DSIZE, InitCol + ITEM_LOC(3) - 4, e.Graphics, ssfont)
                My_DrawString(EX_PRINT("YES_NO", _Main_Form_TABLE_T_REC.ACCESSORY_BELTCOVER_YESNO).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics, ssfont)
                My_DrawString(" Painting Type", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics, ssfont)
                My_DrawString(_Main_Form_TABLE_T_REC.PAINTING_TYPE, pfont, DSIZE, InitCol + ITEM_LOC(6) - 1, e.Graphics, ssfont)
                SLINE(11) = DSIZE - LH
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1
                SLINE(12) = DSIZE - LH

                ' SLINE(11) lies above and SLINE(12) below the Louver/Belt cover/Painting Type
                ' row. The rule at SLINE(12) has weight 2 and closes the whole accessory and
                ' materials block.
                My_Line(pfont, SLINE(11), InitCol - 2, SLINE(11), EndCol, e.Graphics, 0, 0, 1, 0) '상부 장치와 묶는 박스
                My_Line(pfont, SLINE(12), InitCol - 2, SLINE(12), EndCol, e.Graphics, 0, 0, 2, 0) '상부 장치와 묶는 박스

                ' Each vertical separator of this block picks the SLINE pair for the rows that
                ' have cells at its column. ITEM_LOC(1) runs the full height, while ITEM_LOC(2)
                ' spans only the two Anti Vibration rows, where the Type and Base labels are.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(1), SLINE(12), InitCol + ITEM_LOC(1), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(2), SLINE(3), InitCol + ITEM_LOC(2), e.Graphics, 0, 0, 1, 0)

                ' ITEM_LOC(3) covers the first five rows. From SLINE(6) down, the separator moves
                ' to ITEM_LOC(3) - 4, where the lower rows place their second label.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(3), SLINE(6), InitCol + ITEM_LOC(3), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(3) - 4, SLINE(12), InitCol + ITEM_LOC(3) - 4, e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(4), SLINE(4), InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(8), InitCol + ITEM_LOC(4), SLINE(12), InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                ' The weight-2 line at ITEM_LOC(5) divides the two halves. It starts at SLINE(0) -
                ' 1, the double rule above the section titles, so the split also runs through the
                ' ACCESSORY/MATERIALS title row.
                My_Line(pfont, SLINE(0) - 1, InitCol + ITEM_LOC(5), SLINE(12), InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 2, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(6), SLINE(5), InitCol + ITEM_LOC(6), e.Graphics, 0, 0, 1, 0)
                ' In the Fan and Driver weight rows, the value separator sits at ITEM_LOC(6) + 3
                ' instead of ITEM_LOC(6).
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(6) + 3, SLINE(8), InitCol + ITEM_LOC(6) + 3, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(9), InitCol + ITEM_LOC(6), SLINE(11), InitCol + ITEM_LOC(6), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(7), SLINE(5), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(7), SLINE(8), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(9), InitCol + ITEM_LOC(7), SLINE(11), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(8), SLINE(8), InitCol + ITEM_LOC(8), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(9), SLINE(5), InitCol + ITEM_LOC(9), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(9), SLINE(8), InitCol + ITEM_LOC(9), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(9), InitCol + ITEM_LOC(9), SLINE(11), InitCol + ITEM_LOC(9), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(6), InitCol + ITEM_LOC(10), SLINE(8), InitCol + ITEM_LOC(10), e.Graphics, 0, 0, 1, 0)

                ' In the Painting Type row, the separator is at ITEM_LOC(6) - 1, the column where
                ' PAINTING_TYPE is drawn.
                My_Line(pfont, SLINE(11), InitCol + ITEM_LOC(6) - 1, SLINE(12), InitCol + ITEM_LOC(6) - 1, e.Graphics, 0, 0, 1, 0)

                ' The last entry, EndCol - InitCol, makes InitCol + ITEM_LOC(12) equal EndCol.
                ' Widths measured against it reach the right edge; for example, Starting Current
                ' gets EndCol - InitCol - 90 columns.
                ITEM_LOC = {-1, 16, 24, 29, 41, 48, 54, 62, 68, 77, 90, 99, EndCol - InitCol}   'Table 열 자동 계산
                My_DrawString("DRIVER DATA (MOTOR)", pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics, Nfont)
                DSIZE = DSIZE + 1
                'ROW1
                SLINE(0) = DSIZE - LH
                My_DrawString("Rated Output", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                ' The kW unit is joined before StrConvert, which receives the cell width
                ' ITEM_LOC(2) - ITEM_LOC(1) = 24 - 16 = 8.
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_KW & " kW", ITEM_LOC(2) - ITEM_LOC(1), True), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Pole", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_POLE, ITEM_LOC(4) - ITEM_LOC(3), True), pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)
                My_DrawString(" Phase", pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_PHASE, ITEM_LOC(6) - ITEM_LOC(5), True), pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                My_DrawString("Frequency", pfont, DSIZE, InitCol + ITEM_LOC(6), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_FREQUENCY, ITEM_LOC(8) - ITEM_LOC(7), True), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString("Voltage", pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)

                ' When both voltages are 0, the cell stays blank. When both are positive, they
                ' print as "V / V1"; otherwise the positive one prints alone. Val of an empty
                ' string is 0, so a MOTOR_VOLT of "380" with an empty MOTOR_VOLT1 prints 380. If
                ' one value is negative and the other is 0, no branch prints anything.
                If Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT) = 0 And Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT1) = 0 Then
                ElseIf Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT) > 0 And Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT1) > 0 Then
                    My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_VOLT & " / " & _Main_Form_TABLE_T_REC.MOTOR_VOLT1, ITEM_LOC(10) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)
                ElseIf Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT) > 0 Then
                    My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_VOLT, ITEM_LOC(10) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                ElseIf Val(_Main_Form_TABLE_T_REC.MOTOR_VOLT1) > 0 Then
                    My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_VOLT1, ITEM_LOC(10) - ITEM_LOC(9), True), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics)
                End If

                My_DrawString("Location", pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics)
                My_DrawString(EX_PRINT("MOTOR_LOCATION", _Main_Form_TABLE_T_REC.MOTOR_LOCATION).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(11), e.Graphics, ssfont)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                'ROW2
                SLINE(1) = DSIZE - LH
                My_DrawString("Enclosure & Cooling", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_ENCLOSURE_COOLING, ITEM_LOC(2) - ITEM_LOC(1), True), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)

                My_DrawString("Protection Grade", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_PROTECTION_GRADE, ITEM_LOC(5) - ITEM_LOC(4), True), pfont, DSIZE, InitCol + ITEM_LOC(4), e.Graphics)
                My_DrawString("Service Factor", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_SERVICE_FACTOR, ITEM_LOC(8) - ITEM_LOC(7), True), pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)
                My_DrawString("Starting", pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)

                '시동 방법 코드명 구하기
                My_DrawString(EX_PRINT("MOTOR_STARTING", _Main_Form_TABLE_T_REC.MOTOR_STARTING).Replace(" ", ""), pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)

                My_DrawString("Rotor type", pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics, ssfont)
                My_DrawString(_Main_Form_TABLE_T_REC.MOTOR_ROTOR_TYPE, pfont, DSIZE, InitCol + ITEM_LOC(11), e.Graphics, sssfont)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                'ROW3
                SLINE(2) = DSIZE - LH
                My_DrawString("Ambient Temp.", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_AMBIENT_TEMP + " ℃", ITEM_LOC(2) - ITEM_LOC(1), True), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)

                My_DrawString("Alt.", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                ' The altitude value spans ITEM_LOC(3) to ITEM_LOC(5), 48 - 29 = 19 columns,
                ' because the separator at ITEM_LOC(4) stops at SLINE(2), above this row.
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_ALTITUDE, ITEM_LOC(5) - ITEM_LOC(3), True), pfont, DSIZE, InitCol + ITEM_LOC(3), e.Graphics)

                My_DrawString("Area Classification", pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_AREA_CLASS, ITEM_LOC(9) - ITEM_LOC(8), True), pfont, DSIZE, InitCol + ITEM_LOC(8), e.Graphics)
                My_DrawString("Starting Current", pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_STARTING_CURRENT, ITEM_LOC(12) - ITEM_LOC(10), True), pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)

                DSIZE = DSIZE + 1

                'ROW4
                SLINE(3) = DSIZE - LH
                My_DrawString("Manufacturer", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_MANUFACTURE, ITEM_LOC(2) - ITEM_LOC(1), True), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Permissible Number Of Consecutive Starts", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics, ssfont)

                Dim MOTOR_COND As String = ""
                ' VB compares Nothing as equal to "", so unset fields take the missing-value
                ' branches. Cold "2" and hot "1" give "2COLD/1HOT", cold "2" alone gives "2COLD/
                ' HOT", hot "1" alone gives "COLD/ 1 HOT", and neither gives " COLD/ HOT".
                If _Main_Form_TABLE_T_REC.MOTOR_PERMI_COLD <> "" And _Main_Form_TABLE_T_REC.MOTOR_PERMI_HOT <> "" Then
                    MOTOR_COND = _Main_Form_TABLE_T_REC.MOTOR_PERMI_COLD + "COLD/" + _Main_Form_TABLE_T_REC.MOTOR_PERMI_HOT + "HOT"
                ElseIf _Main_Form_TABLE_T_REC.MOTOR_PERMI_COLD <> "" Then
                    MOTOR_COND = _Main_Form_TABLE_T_REC.MOTOR_PERMI_COLD + "COLD/ HOT"
                ElseIf _Main_Form_TABLE_T_REC.MOTOR_PERMI_HOT <> "" Then
                    MOTOR_COND = "COLD/ " + _Main_Form_TABLE_T_REC.MOTOR_PERMI_HOT + " HOT"
                Else
                    MOTOR_COND = " COLD/ HOT"
                End If
                My_DrawString(MOTOR_COND, pfont, DSIZE, InitCol + ITEM_LOC(7), e.Graphics)

                My_DrawString("Paint-Munsell No.", pfont, DSIZE, InitCol + ITEM_LOC(9), e.Graphics, ssfont)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_PAINT, ITEM_LOC(12) - ITEM_LOC(10), True), pfont, DSIZE, InitCol + ITEM_LOC(10), e.Graphics)
                My_Line(pfont, DSIZE - LH, InitCol - 2, DSIZE - LH, EndCol, e.Graphics, 0, 0, 1, 0)
                DSIZE = DSIZE + 1

                'ROW5
                SLINE(4) = DSIZE - LH
                My_DrawString("Efficiency Grade", pfont, DSIZE, InitCol + ITEM_LOC(0), e.Graphics)
                My_DrawString(StrConvert(_Main_Form_TABLE_T_REC.MOTOR_EFFICIENCY_GRADE, ITEM_LOC(2) - ITEM_LOC(1), True), pfont, DSIZE, InitCol + ITEM_LOC(1), e.Graphics)
                My_DrawString("Application Standards", pfont, DSIZE, InitCol + ITEM_LOC(2), e.Graphics)
                My_DrawString(_Main_Form_TABLE_T_REC.MOTOR_APPLICATION_STD, pfont, DSIZE, InitCol + ITEM_LOC(5), e.Graphics)
                ' The rule above the Efficiency Grade row is drawn at SLINE(4). The next row step
                ' then yields SLINE(5), which receives the weight-2 bottom rule.
                My_Line(pfont, SLINE(4), InitCol - 2, SLINE(4), EndCol, e.Graphics, 0, 0, 1, 0) 'Manufacrure 박스
                DSIZE = DSIZE + 1
                SLINE(5) = DSIZE - LH

                My_Line(pfont, SLINE(5), InitCol - 2, SLINE(5), EndCol, e.Graphics, 0, 0, 2, 0) 'Manufacrure 박스

                ' In the motor table's separators, columns 1 and 2 span all five rows. The others
                ' span only the rows in which their column starts a cell.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(1), SLINE(5), InitCol + ITEM_LOC(1), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(2), SLINE(5), InitCol + ITEM_LOC(2), e.Graphics, 0, 0, 1, 0)

                ' ITEM_LOC(3) is cut in the Enclosure row (SLINE(1) to SLINE(2)), where Protection
                ' Grade spans that column. It is also cut in the last two rows, where the long
                ' labels run across it.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(3), SLINE(1), InitCol + ITEM_LOC(3), e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(2), InitCol + ITEM_LOC(3), SLINE(3), InitCol + ITEM_LOC(3), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(4), SLINE(2), InitCol + ITEM_LOC(4), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(5), SLINE(3), InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(4), InitCol + ITEM_LOC(5), SLINE(5), InitCol + ITEM_LOC(5), e.Graphics, 0, 0, 1, 0)

                ' Columns 6 and 7 follow the Frequency, Service Factor and consecutive-starts
                ' cells. Column 7 is drawn again in the Manufacturer row (SLINE(3) to SLINE(4)) to
                ' start the MOTOR_COND value.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(6), SLINE(1), InitCol + ITEM_LOC(6), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(7), SLINE(2), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(3), InitCol + ITEM_LOC(7), SLINE(4), InitCol + ITEM_LOC(7), e.Graphics, 0, 0, 1, 0)


                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(8), SLINE(3), InitCol + ITEM_LOC(8), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(9), SLINE(4), InitCol + ITEM_LOC(9), e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(10), SLINE(4), InitCol + ITEM_LOC(10), e.Graphics, 0, 0, 1, 0)

                ' ITEM_LOC(11) separates Location and Rotor type from their values in the first
                ' two rows only.
                My_Line(pfont, SLINE(0), InitCol + ITEM_LOC(11), SLINE(2), InitCol + ITEM_LOC(11), e.Graphics, 0, 0, 1, 0)

                ' The NOTE label is drawn one row below the motor table's bottom rule.
                My_DrawString("   NOTE", pfont, DSIZE + 1, InitCol + ITEM_LOC(0), e.Graphics)
                ' A second remark part that is not empty selects a two-column layout, with part 0
                ' on the left and part 1 on the right. Otherwise only part 0 is printed.
                If _Main_Form_TABLE_T_REC.PRJ_REMARK_SEPERATE(1) <> "" Then
                    Dim NOTE_SPLIT = _Main_Form_TABLE_T_REC.PRJ_REMARK_SEPERATE(0).Split(vbCrLf)
                    ' The x position comes from measuring the first InitCol + ITEM_LOC(1)
                    ' characters of IMSI_Text in pfont, which turns a column count into page
                    ' units. The measured height then serves as the line pitch.
                    SIZE = .MeasureString(Trim(Mid(IMSI_Text, 1, InitCol + ITEM_LOC(1))), pfont)
                    Dim NOTE_STARTPOS As Double
                    NOTE_STARTPOS = DSIZE * SIZE.Height * LINE_HEIGHT_SCALE

                    For I As Integer = 0 To NOTE_SPLIT.GetUpperBound(0)
                        NOTE_SPLIT(I) = LTrim(NOTE_SPLIT(I))
                        ' Each piece is left-trimmed and cleared of any CR or LF that remains
                        ' after the split, so no control characters reach DrawString.
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbCr, "") '캐리지리턴을 HEX값으로 인식못함
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbLf, "")
                        .DrawString(NOTE_SPLIT(I), pfont, Brushes.Black, SIZE.Width, NOTE_STARTPOS + (SIZE.Height * I))
                    Next
                    NOTE_SPLIT = _Main_Form_TABLE_T_REC.PRJ_REMARK_SEPERATE(1).Split(vbCrLf)
                    ' The right column measures up to InitCol + ITEM_LOC(6) for its x position. It
                    ' reuses NOTE_STARTPOS and the same I-based offset, so its lines line up with
                    ' the left column's lines.
                    SIZE = .MeasureString(Trim(Mid(IMSI_Text, 1, InitCol + ITEM_LOC(6))), pfont)
                    For I As Integer = 0 To NOTE_SPLIT.GetUpperBound(0)
                        NOTE_SPLIT(I) = LTrim(NOTE_SPLIT(I))
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbCr, "") '캐리지리턴을 HEX값으로 인식못함
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbLf, "")
                        .DrawString(NOTE_SPLIT(I), pfont, Brushes.Black, SIZE.Width, NOTE_STARTPOS + (SIZE.Height * I))
                    Next
                Else
                    ' The single-column path measures and positions the text the same way as the
                    ' left column above.
                    Dim NOTE_SPLIT = _Main_Form_TABLE_T_REC.PRJ_REMARK_SEPERATE(0).Split(vbCrLf)
                    SIZE = .MeasureString(Trim(Mid(IMSI_Text, 1, InitCol + ITEM_LOC(1))), pfont)
                    Dim NOTE_STARTPOS As Double
                    NOTE_STARTPOS = DSIZE * SIZE.Height * LINE_HEIGHT_SCALE

                    For I As Integer = 0 To NOTE_SPLIT.GetUpperBound(0)
                        NOTE_SPLIT(I) = LTrim(NOTE_SPLIT(I))
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbCr, "") '캐리지리턴을 HEX값으로 인식못함
                        NOTE_SPLIT(I) = NOTE_SPLIT(I).Replace(vbLf, "")
                        ' Each line is written twice: through My_DrawString at column ITEM_LOC(6)
                        ' and row DSIZE + I, and directly at the measured left-column position.
                        My_DrawString(NOTE_SPLIT(I), pfont, DSIZE + I, InitCol + ITEM_LOC(6), e.Graphics)
                        .DrawString(NOTE_SPLIT(I), pfont, Brushes.Black, SIZE.Width, NOTE_STARTPOS + (SIZE.Height * I))
                    Next
                End If


                DSIZE = DSIZE + 1
                ' The vertical line from SLINE(5) down to EndLine at ITEM_LOC(1) separates the
                ' NOTE label from the note text.
                My_Line(pfont, SLINE(5), InitCol + ITEM_LOC(1), EndLine, InitCol + ITEM_LOC(1), e.Graphics, 0, 0, 1, 0)

            Else

                ''=========================================================================================
                '측정치 DATA
                ''=========================================================================================

                DSIZE = DSIZE + 1.2
                ' The rows are the header, the inlet values and the outlet values, one row apart,
                ' followed by two notes of 1.2 rows each. The notes leave room for their two text
                ' lines and bring the total to 5.4, the step applied after the table.
                SLINE(0) = DSIZE - LH
                SLINE(1) = DSIZE + 1 - LH
                SLINE(2) = DSIZE + 2 - LH
                SLINE(3) = DSIZE + 3 - LH
                SLINE(4) = DSIZE + 4.2 - LH
                SLINE(5) = DSIZE + 5.4 - LH

                Dim POS() As Integer = {0, 14, 30, 36, 42, 48, 54, 60, 66, 72, 79, 94, EndCol - InitCol}
                '* 우측 INFO State line을 벗어나면 안된다



                My_DrawString(StrConvert("Fan Sound Data", POS(1) - POS(0), True), pfont, DSIZE + 1, InitCol + POS(0) - 1, e.Graphics)
                ' Fn(Hz) heads the label column in the first row, and the two PWL labels sit under
                ' it, all POS(2) - POS(1) = 16 columns wide.
                My_DrawString(StrConvert("Fn(Hz)", POS(2) - POS(1), True), pfont, DSIZE, InitCol + POS(1), e.Graphics)
                My_DrawString(StrConvert("Inlet PWL dB(A)", POS(2) - POS(1), True), pfont, DSIZE + 1, InitCol + POS(1), e.Graphics)
                My_DrawString(StrConvert("Outlet PWL dB(A)", POS(2) - POS(1), True), pfont, DSIZE + 2, InitCol + POS(1), e.Graphics)

                ' The first eight entries are octave-band headers and the last two are the totals.
                ' The band cells are six columns wide, from 30 to 79; the totals take 79 to 94 and
                ' 94 to the right edge.
                Dim Q_String() As String = {"63", "125", "250", "500", "1000", "2000", "4000", "8000", "Tot. PWL dB(A)", "SPL at 1m dB(A)"}
                ' Weight-2 rules close the table top and the block bottom. Rules 1 and 2 start at
                ' POS(1), so the "Fan Sound Data" label spans its three rows.
                My_Line(pfont, SLINE(0), InitCol - 2, SLINE(0), EndCol, e.Graphics, 0, 0, 2, 0)
                My_Line(pfont, SLINE(1), InitCol + POS(1), SLINE(1), EndCol, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(2), InitCol + POS(1), SLINE(2), EndCol, e.Graphics, 0, 0, 1, 0)

                My_Line(pfont, SLINE(3), InitCol - 2, SLINE(3), EndCol, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(4), InitCol - 2, SLINE(4), EndCol, e.Graphics, 0, 0, 1, 0)
                My_Line(pfont, SLINE(5), InitCol - 2, SLINE(5), EndCol, e.Graphics, 0, 0, 2, 0)

                '경고문 뿌려주기
                My_DrawString("-The A-weighted sound ratings calculated per AMCA standard 301. shown Values are for inlet PWL dB(A) sound power " + vbCrLf + " levelslevels for installation type B-free inlet, ducted outlet, Rating do not include the effect of duct end corrections.", pfont, DSIZE + 3, InitCol + POS(0) - 1, e.Graphics, ssfont)
                My_DrawString("-The sound pressure level(SPL) is the value calculated on the assumption of the sound power level(PWL) value" + vbCrLf + " onon the free-field in sound source at 1.0m distance.", pfont, DSIZE + 4.2, InitCol + POS(0) - 1, e.Graphics, ssfont)

                My_Line(pfont, SLINE(0), InitCol + POS(1), SLINE(3), InitCol + POS(1), e.Graphics, 0, 0, 1, 0)
                For I As Integer = 0 To Q_String.GetUpperBound(0)
                    ' The two total columns (I >= 8) get ssfont for their longer headers and,
                    ' below, one decimal instead of none.
                    If I >= 8 Then
                        My_DrawString(StrConvert(Q_String(I), POS(3 + I) - POS(2 + I), True), pfont, DSIZE, InitCol + POS(2 + I), e.Graphics, ssfont)
                    Else
                        My_DrawString(StrConvert(Q_String(I), POS(3 + I) - POS(2 + I), True), pfont, DSIZE, InitCol + POS(2 + I), e.Graphics)
                    End If
                    ' Each column's left separator runs from the header to SLINE(3), covering the
                    ' three data rows but not the note rows.
                    My_Line(pfont, SLINE(0), InitCol + POS(2 + I), SLINE(3), InitCol + POS(2 + I), e.Graphics, 0, 0, 1, 0)
                Next
                ' Values are printed only when LWA exists and its first band is above 0; AndAlso
                ' keeps LWA(0) from being read when LWA is Nothing. The outlet row adds 3 before
                ' rounding, so an inlet value of 72.4 is passed as 75.4.
                If SearchData(SelectedModelIndex).LWA IsNot Nothing AndAlso SearchData(SelectedModelIndex).LWA(0) > 0.0 Then
                    For I As Integer = 0 To Q_String.GetUpperBound(0)
                        If I >= 8 Then
                            My_DrawString(StrConvert(MY_ROUND(SearchData(SelectedModelIndex).LWA(I), 1), POS(3 + I) - POS(2 + I), True), pfont, DSIZE + 1, InitCol + POS(2 + I), e.Graphics)
                            My_DrawString(StrConvert(MY_ROUND(SearchData(SelectedModelIndex).LWA(I) + 3, 1), POS(3 + I) - POS(2 + I), True), pfont, DSIZE + 2, InitCol + POS(2 + I), e.Graphics)
                        Else
                            My_DrawString(StrConvert(MY_ROUND(SearchData(SelectedModelIndex).LWA(I), 0), POS(3 + I) - POS(2 + I), True), pfont, DSIZE + 1, InitCol + POS(2 + I), e.Graphics)
                            My_DrawString(StrConvert(MY_ROUND(SearchData(SelectedModelIndex).LWA(I) + 3, 0), POS(3 + I) - POS(2 + I), True), pfont, DSIZE + 2, InitCol + POS(2 + I), e.Graphics)
                        End If

                    Next
                End If
                ' Skips over the sound table and its two notes, the 5.4 rows set up above.
                DSIZE = DSIZE + 5.4

                My_DrawString("PERFORMANCE CURVES - TEST METHOD KS B 6311 or AMCA 210, AMCA 300", pfont, DSIZE, InitCol + POS(0), e.Graphics)
                '=========================================================================
                PRINT_NOW = True
                PRINT_X = 40
                PRINT_Y = 530
                PRINT_W = 722
                PRINT_H = 580
                graphic_Print = e.Graphics
                ' Only real printing calls USER_LOGIN_HST. A preview moves the curve 80 down, to y
                ' 610, before the same Drawing_Curve call.
                If PRINT_PRECIEW = False Then
                    Call Drawing_Curve(True, False)                        '성능곡선출력
                    Call USER_LOGIN_HST("DATA SHEET 출력", "인쇄출력")

                Else
                    PRINT_Y = PRINT_Y + 80
                    Call Drawing_Curve(True, False)                        '성능곡선출력
                End If


                ' The reset follows both branches, and the next line clears PRINT_PRECIEW. A later
                ' run takes the printing path unless that flag is set again.
                graphic_Print = Nothing
                PRINT_X = 0
                PRINT_Y = 0
                PRINT_W = 0
                PRINT_H = 0
                PRINT_NOW = False
                '=========================================================================
                If PRINT_PRECIEW Then PRINT_PRECIEW = False
            End If

            ' Page one always requests another page and page two ends the job, so the counter's
            ' two values map to exactly two pages.
            If PAGE_IDX = 0 Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
            ' Mod 2 returns the counter to 0 after page two, so even without BeginPrint the next
            ' job starts with the conditions page.
            PAGE_IDX = (PAGE_IDX + 1) Mod 2
            PrintPageIndex = PAGE_IDX
            ' The StringFormat created at the top of this call is released here, once per page.
            SF.Dispose()

        End With
    End Sub
End Class
