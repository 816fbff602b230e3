' Builds one catalog page in Excel by copying the STD_SHEET template under a unique name and
' filling it from the form's text boxes and the loaded AMCA records. Header cells are written
' first, then the performance graph is optionally pasted, then a table is filled with six rpm
' values by nine static pressures, each cell pair computed by AMCA_성능_CACULATION. Any runtime
' error jumps to L0, which restores the cursor and shows the error number and description.
Imports System.Data.OleDb



Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form



    Public Sub EXCELL_PRINT_PAGE_1()
        On Error GoTo L0

        Me.Cursor = Cursors.WaitCursor
        Dim SH_NAME As String

        Dim MODEL_NAME As String
        MODEL_NAME = TB_FANMODEL.Text
        ORG_SHEET = "STD_SHEET"
        ExcelApp.Sheets(ORG_SHEET).Select()

        xlBook = ExcelApp.Workbooks

        Dim i As Integer

        ' Each name match appends "_1" and resets i to 0, so the scan restarts at 1 and rechecks
        ' every name; for example "A" taken gives "A_1", and if that is also taken, "A_1_1".
        For i = 1 To xlBook.Count
            If xlBook.Item(i).NAME = MODEL_NAME Then
                MODEL_NAME = MODEL_NAME + "_1"
                i = 0
            End If
        Next



        Dim LIST_SIZE As Integer


        ' The renamed sheet is taken from ActiveSheet next, so this copy must leave the new sheet
        ' active.
        Call SHEET_COPY(ORG_SHEET, MODEL_NAME, ExcelApp, mysheet, True)

        mysheet = ExcelApp.ActiveSheet
        mysheet.Name = MODEL_NAME

        SH_NAME = TB_CAT_NO.Text
        If Val(TB_CAT_NO.Text) <= 0 Then SH_NAME = "0"

        Call EXCELL_CELL_EDIT("AE", 4, TB_FANMODEL.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("BJ", 4, TB_FANTYPE.Text & " FAN", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("BJ", 6, TB_FEG.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 4, TB_FANSERIES.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("J", 10, TB_WHEEL_DIA.Text & " " & "mm", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("X", 10, TB_TIP_SPEED.Text, ExcelApp, mysheet)
        ' A non-positive or non-numeric Y (Val gives 0) writes X alone; otherwise the cell reads
        ' "X * Y".
        If Val(TB_DIM_OUT_Y.Text) <= 0 Then
            Call EXCELL_CELL_EDIT("AO", 10, TB_DIM_OUT_X.Text, ExcelApp, mysheet)
        Else
            Call EXCELL_CELL_EDIT("AO", 10, TB_DIM_OUT_X.Text & " " & "*" & " " & TB_DIM_OUT_Y.Text, ExcelApp, mysheet)
        End If

        Call EXCELL_CELL_EDIT("BD", 10, TB_DIM_OUT_AREA.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("BQ", 10, TB_CLASS1.Text & " " & "rpm", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("CC", 10, TB_CLASS2.Text & " " & "rpm", ExcelApp, mysheet)


        ' LIST_FSP needs at least five values; the five points are interleaved with their
        ' midpoints rounded to whole numbers, so 10,20,30,40,50 gives nine pressures
        ' 10,15,20,…,50.
        Dim LIST_FSP() As Double = Mod_Curve_CALCULATION.STRING_SPLIT(_AMCA_CAT_T_REC.TB_G_LIST_EFF_PT, False)
        Dim S_P_ARRAY(8) As Double
        S_P_ARRAY(0) = LIST_FSP(0)
        S_P_ARRAY(1) = DataBase_Control.MY_ROUND(((LIST_FSP(1) - LIST_FSP(0)) / 2) + LIST_FSP(0), 0)
        S_P_ARRAY(2) = LIST_FSP(1)
        S_P_ARRAY(3) = DataBase_Control.MY_ROUND(((LIST_FSP(2) - LIST_FSP(1)) / 2) + LIST_FSP(1), 0)
        S_P_ARRAY(4) = LIST_FSP(2)
        S_P_ARRAY(5) = DataBase_Control.MY_ROUND(((LIST_FSP(3) - LIST_FSP(2)) / 2) + LIST_FSP(2), 0)
        S_P_ARRAY(6) = LIST_FSP(3)
        S_P_ARRAY(7) = DataBase_Control.MY_ROUND(((LIST_FSP(4) - LIST_FSP(3)) / 2) + LIST_FSP(3), 0)
        S_P_ARRAY(8) = LIST_FSP(4)

        Dim rpm_ARRAY(5) As Integer


        ' The end rpms are the first and last entries of LIST_RPM; the four inner ones sit at
        ' fifths of that span.
        rpm_ARRAY(0) = CInt(MIN_MAX_AMCA_REC.LIST_RPM(0))

        rpm_ARRAY(5) = CInt(MIN_MAX_AMCA_REC.LIST_RPM(MIN_MAX_AMCA_REC.LIST_RPM.GetUpperBound(0)))
        For i = 1 To 4
            rpm_ARRAY(i) = CInt(MIN_MAX_AMCA_REC.LIST_RPM(0) + ((i * (rpm_ARRAY(5) - rpm_ARRAY(0))) / 5))
            ' Halving, rounding with MY_ROUND_UP at zero digits and doubling gives an even rpm;
            ' with ends 1000 and 1996, i=1 gives CInt(1399.2)=1399, halved 699.5, rounded to 700,
            ' so 1400.
            rpm_ARRAY(i) = DataBase_Control.MY_ROUND_UP(rpm_ARRAY(i) / 2, 0) * 2
        Next


        ' Only option index 0 pastes the graph, which goes through the clipboard and so replaces
        ' its contents; the pasted picture is scaled to 54% in each direction.
        If CB_PRINT_OPTION.SelectedIndex = 0 Then
            mysheet.Range("E12").Select()
            Clipboard.SetImage(pbGraph_PRINT.BackgroundImage)

            mysheet.Paste()
            ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
            ExcelApp.Selection.ShapeRange.ScaleWidth(0.54, msoFalse, msoScaleFromTopLeft)
            ExcelApp.Selection.ShapeRange.ScaleHeight(0.54, msoFalse, msoScaleFromTopLeft)
        End If
        Dim PATH_DWG As String = 카다로그_DWG_

        ' Rows are 53 + pressure index + 9 × block: rpms 0–2 fill columns E to AO, rpms 3–5 fill
        ' AY to CI, so i=4 with LIST_SIZE=2 writes row 64 on the right.
        For i = 0 To 5

            Dim rpm As Integer

            rpm = rpm_ARRAY(i)

            For LIST_SIZE = 0 To S_P_ARRAY.GetUpperBound(0)

                ' A new result is computed for every rpm and pressure pair, 54 in all.
                AMCA_DATA = New Mod_Curve_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, rpm, _AMCA_CAT_T_REC.TB_WHEEL_DIA, _AMCA_CURVE_ARRAY, _AMCA_소음_ARRAY, S_P_ARRAY(LIST_SIZE), -1)
                If i <= 2 Then
                    Call EXCELL_CELL_EDIT("E", 53 + LIST_SIZE + (i * 9), LIST_SIZE + 1, ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("K", 53 + LIST_SIZE + (i * 9), rpm, ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("Q", 53 + LIST_SIZE + (i * 9), MY_ROUND(AMCA_DATA.mmAq_t, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("W", 53 + LIST_SIZE + (i * 9), MY_ROUND(AMCA_DATA.CMM, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("AC", 53 + LIST_SIZE + (i * 9), MY_ROUND(AMCA_DATA.BKw, 2), ExcelApp, mysheet)
                    ' Efficiency is written as a percentage and noise is rounded up to whole dB.
                    Call EXCELL_CELL_EDIT("AI", 53 + LIST_SIZE + (i * 9), MY_ROUND(AMCA_DATA.etat * 100, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("AO", 53 + LIST_SIZE + (i * 9), MY_ROUND_UP(AMCA_DATA.dB, 0), ExcelApp, mysheet)
                Else
                    Call EXCELL_CELL_EDIT("AY", 53 + LIST_SIZE + ((i - 3) * 9), LIST_SIZE + 1, ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("BE", 53 + LIST_SIZE + ((i - 3) * 9), rpm, ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("BK", 53 + LIST_SIZE + ((i - 3) * 9), MY_ROUND(AMCA_DATA.mmAq_t, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("BQ", 53 + LIST_SIZE + ((i - 3) * 9), MY_ROUND(AMCA_DATA.CMM, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("BW", 53 + LIST_SIZE + ((i - 3) * 9), MY_ROUND(AMCA_DATA.BKw, 2), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("CC", 53 + LIST_SIZE + ((i - 3) * 9), MY_ROUND(AMCA_DATA.etat * 100, 1), ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("CI", 53 + LIST_SIZE + ((i - 3) * 9), MY_ROUND_UP(AMCA_DATA.dB, 0), ExcelApp, mysheet)
                End If
            Next

        Next

' Reached on both normal completion and error; Err.Number stays 0 on the normal path, so the
' message box appears only after a failure.
L0:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                            "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


End Class
