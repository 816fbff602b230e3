' Input handlers copy text box values into the shared records _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD and
' _MAIN_FORM_TABLE_T_REC, then call RetriveResult so the results are recomputed after each edit.
' The print button opens a context menu whose two items lead to PRINT_EXCELL or PRINT_PRINTER.
' PRINT_EXCELL copies a template workbook into a dated folder under a numbered name, opens it in
' Excel, writes header, maker, model, inputs and result label texts into fixed cells, and saves
' it. PRINT_PRINTER reuses the stored printer settings or asks for them, then shows a preview
' while PRINT_PRECIEW is set.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Public Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    '엑셀변수

    Public WithEvents lbl_f As System.Windows.Forms.Label

    ''' <summary>
    ''' Six boxes share this handler, and each box's Tag (0 to 5) picks the record field it fills.
    ''' Val takes only the leading number, so "12kg" stores 12 and an empty box stores 0. Nothing is
    ''' written while AntiVibLoadOK is False.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WEIGHT_BASE.TextChanged, WEIGHT_BKT.TextChanged, WEIGHT_CONCRET.TextChanged, SIZE_1.TextChanged, SIZE_2.TextChanged, ISOL_QTY.TextChanged
        If AntiVibLoadOK = False Then Exit Sub
        Dim aa As TextBox
        aa = CType(sender, TextBox)
        Select Case aa.Tag
            Case 0 : _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BASE = Val(aa.Text)
            Case 1 : _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_BKT = Val(aa.Text)
            Case 2 : _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.WEIGHT_CONCRET = Val(aa.Text)
            Case 3 : _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SIZE_1 = Val(aa.Text)
            Case 4 : _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.SIZE_2 = Val(aa.Text)
            Case 5
                _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY = Val(aa.Text)
                ' A quantity below 4 is stored as 4. For example, typing 2 keeps "2" in the box
                ' but puts 4 in the record.
                If _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY < 4 Then
                    _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.ISOL_QTY = 4
                End If
                ' A quantity change discards any FAN_CODE built from the weight boxes further
                ' down.
                _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = ""
        End Select
        RetriveResult()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CLOSE.Click
        Me.Close()
    End Sub
    Private Sub cbo_Maker_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBO_MAKER.SelectedIndexChanged
        _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = ""
        ' The displacement lists are emptied so that Load변위량 refills them for the newly chosen
        ' maker and model.
        CBO_DELTA1.Items.Clear() : CBO_DELTA2.Items.Clear()

        Load변위량(CBO_MAKER.Text, CBO_MODEL.Text)

        ' While FORM_LOADING is True, the record takes the combo's model. Otherwise the combo is
        ' reset to the model already held in the record.
        If FORM_LOADING = True Then
            _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL = CBO_MODEL.Text
        Else
            CBO_MODEL.Text = _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_MODEL
        End If

        LoadResultModel(_MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.CBO_DELTA1, Val(CBO_DELTA1.Text), CBO_MAKER.Text, CBO_MODEL.Text)
        _FAN__DataBase_Read.GET_방진업체(CBO_MAKER.Text)
    End Sub

    Private Sub Weight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit_Fan_Weight.TextChanged, Edit_Drive_Weight.TextChanged
        ' Nothing is copied until both boxes hold numbers. The values are also pushed to M_Frm's
        ' labels so the main form shows the same weights.
        If IsNumeric(Edit_Fan_Weight.Text) And IsNumeric(Edit_Drive_Weight.Text) Then
            _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER = Val(Edit_Drive_Weight.Text)
            _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN = Val(Edit_Fan_Weight.Text)
            M_Frm.LOADING_WEIGHT_FAN.Text = _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN
            M_Frm.LOADING_WEIGHT_DRIVER.Text = _MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER
            RetriveResult()
        End If
    End Sub

    Private Sub tbMotorKg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMotorKg.TextChanged, tbFanKg.TextChanged, tbMotorKgqty.TextChanged, tbFanKgQty.TextChanged
        ' Only the quabera user type uses these boxes; for all other users they are ignored.
        If USER_REC.USER_GUBUN <> _사용자구분.태일 Then Exit Sub
        Dim aa As TextBox
        aa = CType(sender, TextBox)
        If IsNumeric(tbMotorKg.Text) And IsNumeric(tbFanKg.Text) Then
            ' The four boxes are joined with commas, for example "120,80,1,1". Only the two weight
            ' boxes are checked as numeric, so the quantity parts may be empty.
            _MAIN_SUB_PRJ_SUB_ISOL_T_RECORD.FAN_CODE = tbMotorKg.Text & "," & tbFanKg.Text & "," & tbMotorKgqty.Text & "," & tbFanKgQty.Text
            ' The recompute is skipped while Result_Init is True.
            If Result_Init = False Then RetriveResult()
        End If
    End Sub

#Region "엑셀 출력"
    Private Sub BT_PRINT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_PRINT.Click
        On Error GoTo ERR_Renamed
        ' The menu opens at the button's right edge, level with its top.
        ContextMenuPrint.Show(BT_PRINT, New Point(BT_PRINT.Width, 0))
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub 엑셀출력ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 엑셀출력ToolStripMenuItem.Click
        PRINT_EXCELL()
    End Sub

    Private Sub 인쇄출력ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 인쇄출력ToolStripMenuItem.Click
        PRINT_PRINTER()
    End Sub

    Public Sub PRINT_EXCELL()
        On Error GoTo ERR_Renamed
        Cursor = Cursors.WaitCursor

        Call USER_LOGIN_HST("방진계산서 출력", "엑셀출력")
        ' The yyyyMMdd date names both the work subfolder and the output file.
        NOW_DATE = Date.Now.ToString("yyyyMMdd")
        '폴더 생성 
        Call CreateDirectory(App_EXE_Path & "\WORK")
        ' CreateDirectory also builds any missing parent folders and does not fail when the folder
        ' already exists.
        Call CreateDirectory(App_EXE_Path & "\WORK\" & NOW_DATE)

        Dim i As Integer
        '양식화일 복사 파일이름 
        OPEN_화일명칭 = App_EXE_Path & "\DOC\" & "DATA_SHEET_VIVRATION.XLS"
        ' The first numbered name that does not exist yet receives the template copy. For example,
        ' if _0001 and _0002 exist, the copy goes to _0003.
        For i = 0 To 1000
            SAVE_화일명칭 = App_EXE_Path & "\WORK\" & NOW_DATE & "\" & "DATA_SHEET_VIVRATION_" & NOW_DATE & "_" & Format(i + 1, "0000") & ".xls"
            If GetFileInfo(SAVE_화일명칭).Exists = False Then
                CopyFile(OPEN_화일명칭, SAVE_화일명칭)
                Exit For
            End If
        Next
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(SAVE_화일명칭)
        ExcelApp.Sheets("방진계산서").Select()    '해당하는 엑셀챠트로 이동(선택)
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        '엑셀 컬럼경고창 없애기
        Dim value As Boolean
        ' The current DisplayAlerts value is kept so it can be restored once the cells are
        ' written.
        value = ExcelApp.DisplayAlerts
        ExcelApp.DisplayAlerts = False


        '프로젝트 타이틀
        Call PRINT_EXCELL_HEAD(ExcelApp, mysheet)
        '설계조건
        Call PRINT_EXCELL_HEAD_DESIGN(ExcelApp, mysheet)
        EXCELL_CELL_EDIT("C", 13, CBO_MAKER.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 13, CBO_MODEL.Text, ExcelApp, mysheet)
        ' The delta cell is left untouched when the delta combo is disabled.
        If CBO_DELTA1.Enabled = True Then EXCELL_CELL_EDIT("C", 14, CBO_DELTA1.Text, ExcelApp, mysheet)

        EXCELL_CELL_EDIT("H", 14, ISOL_QTY.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 17, lbl_BOWT.Text, ExcelApp, mysheet) 'BASE의 중량
        EXCELL_CELL_EDIT("H", 18, WEIGHT_BASE.Text, ExcelApp, mysheet) 'BASE의 기초
        EXCELL_CELL_EDIT("H", 19, WEIGHT_BKT.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 20, WEIGHT_CONCRET.Text, ExcelApp, mysheet)
        ' The size goes out as "1200 x 800" only when both dimensions are positive.
        If Val(SIZE_1.Text) > 0 And Val(SIZE_2.Text) > 0 Then
            EXCELL_CELL_EDIT("H", 21, SIZE_1.Text & " x " & SIZE_2.Text, ExcelApp, mysheet)
        End If

        EXCELL_CELL_EDIT("H", 22, lbl_EIWT.Text, ExcelApp, mysheet) '각 격리대의 중량
        EXCELL_CELL_EDIT("H", 23, lbl_f.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 24, lbl_TOWT.Text, ExcelApp, mysheet) '총하중
        EXCELL_CELL_EDIT("H", 25, lbl_n.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 26, lbl_EAWT.Text, ExcelApp, mysheet) '격리대당 하중

        EXCELL_CELL_EDIT("J", 27, lbl_MDL_M.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("J", 28, lbl_MDL_F.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 29, lbl_K.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 30, lbl_d.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 31, lbl_fd.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 32, lbl_fn.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 33, lbl_TR.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 34, lbl_E.Text, ExcelApp, mysheet)
        EXCELL_CELL_EDIT("H", 35, lbl_deltaV.Text, ExcelApp, mysheet)

        ' C3 is selected so the saved workbook opens at the top of the sheet.
        mysheet.Range("C3").Select()

        ExcelApp.DisplayAlerts = value
        ExcelApp.ActiveWorkbook.Save()
        MsgBox("출력이 완료되었습니다.")
' This point is reached on both success and error, so the cursor is always reset. The message box
' appears only when an error occurred.
ERR_Renamed:
        Cursor = Cursors.Default
        If Err.Number <> 0 Then
            Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
#End Region

    Public Sub PRINT_PRINTER()
        ' The printer dialog is shown only when no settings are stored yet. After that, the same
        ' settings are reused for every later print.
        If PRT_result Is Nothing Then PREINTER_SELECT()
        PrintDocument1.PrinterSettings = PRT_result
        PrintDocument1.DocumentName = "Vivration"
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.DialogResult = Windows.Forms.DialogResult.Cancel

        ' PRINT_PRECIEW stays True only for as long as the modal preview is open.
        PRINT_PRECIEW = True
        PrintPreviewDialog1.ShowDialog()
        PRINT_PRECIEW = False
    End Sub
End Class
