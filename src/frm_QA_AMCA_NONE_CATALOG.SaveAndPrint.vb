Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SQL statement from the form's fields and runs it. With INSERT it adds a new
    ''' catalog row; otherwise it rewrites the row with the current CAT_NO. The stored noise curves
    ''' are then rewritten and the display is refreshed. In each branch, only the final column is
    ''' passed True as the last argument.
    ''' </summary>
    Sub SAVE_CATALOG_DATA(Optional ByVal INSERT As Boolean = False, Optional ByVal MSGBOX_VIEW As Boolean = True)
        On Error GoTo ERR_Renamed
        Dim STR As String = ""
        Dim STR2 As String = ""
        If INSERT Then
            ' The new catalog number is written into TB_CAT_NO before the statement is built. The
            ' INSERT, DBA_SAVE_TABLE and DATA_DISP all read it from there.
            TB_CAT_NO.Text = GET_AMCA_CATALOG_NO(True)
            STR = "INSERT INTO " & TABLE_AMCA_CATALOG_T_NONE & " (  "
            ' STR and STR2 are built together, one column per call. They are joined only after the
            ' last column.
            INSERT_MAKE(STR, STR2, "CAT_NO", TB_CAT_NO.Text, False)
            INSERT_MAKE(STR, STR2, "FANTYPE", TB_FANTYPE.Text, False)
            INSERT_MAKE(STR, STR2, "FAN_TYPE_DETAIL", TB_FAN_TYPE_DETAIL.Text, False)
            INSERT_MAKE(STR, STR2, "FANSIZE", TB_FANSIZE.Text, False)
            INSERT_MAKE(STR, STR2, "FAN_ANGLE", TB_FAN_ANGLE.Text, False)
            INSERT_MAKE(STR, STR2, "FANMODEL", TB_FANMODEL.Text, False)
            INSERT_MAKE(STR, STR2, "FANSERIES", TB_FANSERIES.Text, False)
            INSERT_MAKE(STR, STR2, "VERSION", TB_VERSION.Text, False)
            INSERT_MAKE(STR, STR2, "WHEEL_DIA", TB_WHEEL_DIA.Text, False)
            INSERT_MAKE(STR, STR2, "TIP_SPEED", TB_TIP_SPEED.Text, False)
            INSERT_MAKE(STR, STR2, "DIM_OUT_X", TB_DIM_OUT_X.Text, False)
            INSERT_MAKE(STR, STR2, "DIM_OUT_Y", TB_DIM_OUT_Y.Text, False)
            INSERT_MAKE(STR, STR2, "FEG", TB_FEG.Text, False)
            INSERT_MAKE(STR, STR2, "DIM_OUT_AREA", TB_DIM_OUT_AREA.Text, False)
            INSERT_MAKE(STR, STR2, "CLASS1", TB_CLASS1.Text, False)
            INSERT_MAKE(STR, STR2, "CLASS2", TB_CLASS2.Text, False)
            INSERT_MAKE(STR, STR2, "CLASS1_CONST", TB_CLASS1_CONST.Text, False)
            INSERT_MAKE(STR, STR2, "CLASS2_CONST", TB_CLASS2_CONST.Text, False)
            INSERT_MAKE(STR, STR2, "LIST_CMM", TB_LIST_CMM.Text, False)
            INSERT_MAKE(STR, STR2, "LIST_MMAQ", TB_LIST_MMAQ.Text, False)
            INSERT_MAKE(STR, STR2, "MMAQ_DIFF", TB_MMAQ_DIFF.Text, False)
            INSERT_MAKE(STR, STR2, "G_LIST_RPM", TB_G_LIST_RPM.Text, False)
            INSERT_MAKE(STR, STR2, "G_CMM_S", TB_G_CMM_S.Text, False)
            INSERT_MAKE(STR, STR2, "G_CMM_E", TB_G_CMM_E.Text, False)
            INSERT_MAKE(STR, STR2, "G_CMM_Q", TB_G_CMM_Q.Text, False)
            INSERT_MAKE(STR, STR2, "G_MMAQ_S", TB_G_MMAQ_S.Text, False)
            INSERT_MAKE(STR, STR2, "G_MMAQ_E", TB_G_MMAQ_E.Text, False)
            INSERT_MAKE(STR, STR2, "G_MMAQ_Q", TB_G_MMAQ_Q.Text, False)
            INSERT_MAKE(STR, STR2, "G_KW_S", TB_G_KW_S.Text, False)
            INSERT_MAKE(STR, STR2, "G_KW_E", TB_G_KW_E.Text, False)
            INSERT_MAKE(STR, STR2, "G_KW_Q", TB_G_KW_Q.Text, False)
            INSERT_MAKE(STR, STR2, "G_LIST_EFF", TB_G_LIST_EFF.Text, False)
            INSERT_MAKE(STR, STR2, "G_LIST_EFF_PT", TB_G_LIST_EFF_PT.Text, False)


            INSERT_MAKE(STR, STR2, "MIN_CMM", TB_MIN_CMM.Text, False)
            INSERT_MAKE(STR, STR2, "MAX_CMM", TB_MAX_CMM.Text, False)
            INSERT_MAKE(STR, STR2, "MIN_MMAQ", TB_MIN_MMAQ.Text, False)
            INSERT_MAKE(STR, STR2, "MAX_MMAQ", TB_MAX_MMAQ.Text, False)
            INSERT_MAKE(STR, STR2, "MIN_KW", TB_MIN_KW.Text, False)
            INSERT_MAKE(STR, STR2, "MAX_KW", TB_MAX_KW.Text, False)
            INSERT_MAKE(STR, STR2, "MIN_ETAS", TB_MIN_ETAT.Text, False)
            INSERT_MAKE(STR, STR2, "MAX_ETAS", TB_MAX_ETAT.Text, False)

            INSERT_MAKE(STR, STR2, "COLOR_MMAQ", TB_COLOR_MMAQ.Text, False)
            INSERT_MAKE(STR, STR2, "COLOR_KW", TB_COLOR_KW.Text, False)
            INSERT_MAKE(STR, STR2, "COLOR_DBA", TB_COLOR_DBA.Text, False)
            INSERT_MAKE(STR, STR2, "COLOR_EFF", TB_COLOR_EFF.Text, False)
            INSERT_MAKE(STR, STR2, "DBA_ADD", TB_DBA_ADD.Text, False)

            ' On insert, the margin columns come from _AMCA_CAT_T_REC. The update branch takes
            ' them from the MARGINE_* text boxes instead.
            INSERT_MAKE(STR, STR2, "MARGINE_DOWN", _AMCA_CAT_T_REC.MARGINE_DOWN, False)
            INSERT_MAKE(STR, STR2, "MARGINE_UP", _AMCA_CAT_T_REC.MARGINE_UP, False)
            INSERT_MAKE(STR, STR2, "MARGINE_LR", _AMCA_CAT_T_REC.MARGINE_LR, False)
            INSERT_MAKE(STR, STR2, "MARGINE_LRLEFT", _AMCA_CAT_T_REC.MARGINE_LRLEFT, False)
            INSERT_MAKE(STR, STR2, "MARGINE_LRRIGHT", _AMCA_CAT_T_REC.MARGINE_LRRIGHT, False)


            INSERT_MAKE(STR, STR2, "COLOR_USE_RANGE", TB_COLOR_USE_RANGE.Text, True)

            STR = STR & STR2
            ' The history entry is written before the statement runs, so it is logged even if
            ' execution then fails.
            USER_LOGIN_HST("비암카타입 카다로그생성", "신규등록")
        Else
            USER_LOGIN_HST("비암카타입 카다로그생성", "수정등록")
            STR = " UPDATE " & TABLE_AMCA_CATALOG_T_NONE & " SET "
            UPDATE_MAKE(STR, "CAT_NO", TB_CAT_NO.Text, False)
            UPDATE_MAKE(STR, "FANTYPE", TB_FANTYPE.Text, False)
            UPDATE_MAKE(STR, "FAN_TYPE_DETAIL", TB_FAN_TYPE_DETAIL.Text, False)
            UPDATE_MAKE(STR, "FANSIZE", TB_FANSIZE.Text, False)
            UPDATE_MAKE(STR, "FAN_ANGLE", TB_FAN_ANGLE.Text, False)
            UPDATE_MAKE(STR, "FANMODEL", TB_FANMODEL.Text, False)
            UPDATE_MAKE(STR, "FANSERIES", TB_FANSERIES.Text, False)
            UPDATE_MAKE(STR, "VERSION", TB_VERSION.Text, False)
            UPDATE_MAKE(STR, "WHEEL_DIA", TB_WHEEL_DIA.Text, False)
            UPDATE_MAKE(STR, "TIP_SPEED", TB_TIP_SPEED.Text, False)
            UPDATE_MAKE(STR, "DIM_OUT_X", TB_DIM_OUT_X.Text, False)
            UPDATE_MAKE(STR, "DIM_OUT_Y", TB_DIM_OUT_Y.Text, False)
            UPDATE_MAKE(STR, "DIM_OUT_AREA", TB_DIM_OUT_AREA.Text, False)
            UPDATE_MAKE(STR, "FEG", TB_FEG.Text, False)

            UPDATE_MAKE(STR, "CLASS1", TB_CLASS1.Text, False)
            UPDATE_MAKE(STR, "CLASS2", TB_CLASS2.Text, False)
            UPDATE_MAKE(STR, "CLASS1_CONST", TB_CLASS1_CONST.Text, False)
            UPDATE_MAKE(STR, "CLASS2_CONST", TB_CLASS2_CONST.Text, False)

            UPDATE_MAKE(STR, "LIST_CMM", TB_LIST_CMM.Text, False)
            UPDATE_MAKE(STR, "LIST_MMAQ", TB_LIST_MMAQ.Text, False)
            UPDATE_MAKE(STR, "MMAQ_DIFF", TB_MMAQ_DIFF.Text, False)
            UPDATE_MAKE(STR, "G_LIST_RPM", TB_G_LIST_RPM.Text, False)
            UPDATE_MAKE(STR, "G_CMM_S", TB_G_CMM_S.Text, False)
            UPDATE_MAKE(STR, "G_CMM_E", TB_G_CMM_E.Text, False)
            UPDATE_MAKE(STR, "G_CMM_Q", TB_G_CMM_Q.Text, False)
            UPDATE_MAKE(STR, "G_MMAQ_S", TB_G_MMAQ_S.Text, False)
            UPDATE_MAKE(STR, "G_MMAQ_E", TB_G_MMAQ_E.Text, False)
            UPDATE_MAKE(STR, "G_MMAQ_Q", TB_G_MMAQ_Q.Text, False)
            UPDATE_MAKE(STR, "G_KW_S", TB_G_KW_S.Text, False)
            UPDATE_MAKE(STR, "G_KW_E", TB_G_KW_E.Text, False)
            UPDATE_MAKE(STR, "G_KW_Q", TB_G_KW_Q.Text, False)
            UPDATE_MAKE(STR, "G_LIST_EFF", TB_G_LIST_EFF.Text, False)
            UPDATE_MAKE(STR, "G_LIST_EFF_PT", TB_G_LIST_EFF_PT.Text, False)

            UPDATE_MAKE(STR, "MIN_CMM", TB_MIN_CMM.Text, False)
            UPDATE_MAKE(STR, "MAX_CMM", TB_MAX_CMM.Text, False)
            UPDATE_MAKE(STR, "MIN_MMAQ", TB_MIN_MMAQ.Text, False)
            UPDATE_MAKE(STR, "MAX_MMAQ", TB_MAX_MMAQ.Text, False)
            UPDATE_MAKE(STR, "MIN_KW", TB_MIN_KW.Text, False)
            UPDATE_MAKE(STR, "MAX_KW", TB_MAX_KW.Text, False)
            UPDATE_MAKE(STR, "MIN_ETAS", TB_MIN_ETAT.Text, False)
            UPDATE_MAKE(STR, "MAX_ETAS", TB_MAX_ETAT.Text, False)

            UPDATE_MAKE(STR, "COLOR_MMAQ", TB_COLOR_MMAQ.Text, False)
            UPDATE_MAKE(STR, "COLOR_KW", TB_COLOR_KW.Text, False)
            UPDATE_MAKE(STR, "COLOR_DBA", TB_COLOR_DBA.Text, False)
            UPDATE_MAKE(STR, "COLOR_EFF", TB_COLOR_EFF.Text, False)
            UPDATE_MAKE(STR, "DBA_ADD", TB_DBA_ADD.Text, False)

            UPDATE_MAKE(STR, "MARGINE_DOWN", MARGINE_DOWN.Text, False)
            UPDATE_MAKE(STR, "MARGINE_UP", MARGINE_UP.Text, False)
            UPDATE_MAKE(STR, "MARGINE_LR", MARGINE_LR.Text, False)
            UPDATE_MAKE(STR, "MARGINE_LRLEFT", MARGINE_LRLEFT.Text, False)
            UPDATE_MAKE(STR, "MARGINE_LRRIGHT", MARGINE_LRRIGHT.Text, False)

            UPDATE_MAKE(STR, "COLOR_USE_RANGE", TB_COLOR_USE_RANGE.Text, True)


            ' CAT_NO is also in the SET list with the same text. The row is therefore matched and
            ' rewritten under its current number.
            STR = STR & " WHERE CAT_NO = ?"
        End If


        Dim MyCommand As New OleDb.OleDbCommand(STR, SQL_CON)
        ' Only the UPDATE has a placeholder. OleDb binds parameters by position, so this single
        ' parameter fills the one "?".
        If Not INSERT Then MyCommand.Parameters.AddWithValue("@CAT_NO", TB_CAT_NO.Text)
        MyCommand.ExecuteNonQuery()
        ' The curve rows are rewritten after every save of the catalog row, in both the insert and
        ' the update path.
        DBA_SAVE_TABLE()
        ' DBA_SAVE_TABLE has already shown its own error. Leaving here skips the completion
        ' message and the refresh.
        If DBA_SAVE_FAILED Then Exit Sub
        If MSGBOX_VIEW Then MY_MSG_BOX("저장이 완료되었습니다.")
        ' After an insert the new catalog is shown. After an update the list is redisplayed with
        ' index -1.
        If INSERT Then DATA_DISP(TB_CAT_NO.Text) Else Call CATALOG_DISP(-1, True)
' The normal path also falls through to this label. Err.Number is 0 then, so a message appears
' only after a runtime error.
ERR_Renamed:
        If Err.Number Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' DBA_SAVE_TABLE sets this flag when it hits an error. SAVE_CATALOG_DATA reads it right after
    ''' the call to decide whether to stop.
    ''' </summary>
    Private DBA_SAVE_FAILED As Boolean

    ''' <summary>
    ''' Replaces the stored noise curves of the current CAT_NO with the contents of DB_CURVE. It
    ''' deletes every stored row for that number, then inserts one row per curve point. SEQ_NO is
    ''' the point's index within its own curve and restarts at 0 for each curve.
    ''' </summary>
    Sub DBA_SAVE_TABLE()
        On Error GoTo ERR_Renamed
        ' The flag is cleared first so that an earlier failure does not stop later saves.
        DBA_SAVE_FAILED = False
        Dim STR As String
        Dim STR2 As String
        ' The delete always runs, even when DB_CURVE is Nothing. Saving with no curves therefore
        ' removes every stored curve row for this number.
        STR = "DELETE FROM  " & TABLE_AMCA_CATALOG_LWA_CURVE_T_NONE & "" & "  WHERE CAT_NO = ?"

        Dim MyCommand As New OleDb.OleDbCommand(STR, SQL_CON)
        MyCommand.Parameters.AddWithValue("@CAT_NO", TB_CAT_NO.Text)
        MyCommand.ExecuteNonQuery()
        If DB_CURVE Is Nothing = True Then Exit Sub
        Dim Ix As Integer
        Dim Iy As Integer
        For Ix = 0 To DB_CURVE.GetUpperBound(0)
            ' A curve whose DB_DATA is Nothing writes no rows. The loop moves on to the next
            ' curve.
            If DB_CURVE(Ix).DB_DATA Is Nothing = True Then Continue For
            For Iy = 0 To DB_CURVE(Ix).DB_DATA.GetUpperBound(0)
                STR2 = "INSERT INTO " & TABLE_AMCA_CATALOG_LWA_CURVE_T_NONE & " (  "
                ' The argument order is reversed from SAVE_CATALOG_DATA here. STR2 holds the
                ' statement head and STR the other part, and they are joined as STR2 & STR.
                STR = ""
                INSERT_MAKE(STR2, STR, "CAT_NO", TB_CAT_NO.Text, False)
                INSERT_MAKE(STR2, STR, "DBA", DB_CURVE(Ix).DBA, False)
                INSERT_MAKE(STR2, STR, "SEQ_NO", Iy, False)
                INSERT_MAKE(STR2, STR, "CMM", DB_CURVE(Ix).DB_DATA(Iy).CMM, False)
                INSERT_MAKE(STR2, STR, "MMAQ", DB_CURVE(Ix).DB_DATA(Iy).MMAQ, False)

                INSERT_MAKE(STR2, STR, "MMAQ_T", DB_CURVE(Ix).DB_DATA(Iy).MMAQ_T, False)
                INSERT_MAKE(STR2, STR, "DBA_ORG", DB_CURVE(Ix).DB_DATA(Iy).DBA_ORG, False)

                INSERT_MAKE(STR2, STR, "RPM", DB_CURVE(Ix).DB_DATA(Iy).RPM, True)
                STR = STR2 & STR

                ' Each point is its own command, with values built into the text and no
                ' parameters.
                MyCommand = New OleDb.OleDbCommand(STR, SQL_CON)
                MyCommand.ExecuteNonQuery()
            Next Iy
        Next Ix

ERR_Renamed:
        ' Rows already deleted or inserted before the error stay as they are. The flag only tells
        ' the caller to stop.
        If Err.Number Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]") : DBA_SAVE_FAILED = True
    End Sub
    ''' <summary>
    ''' Asks AutoCAD to run the PDF_MAKE.SCR script in the given document. The result is False only
    ''' if sending the command raises an error. True means the command was sent, not that a PDF
    ''' exists.
    ''' </summary>
    Function ACAD_PDF_MAKE(ByVal AcadDoc_Project) As Boolean


        On Error GoTo ERR_Renamed
        Dim SCR_FILE As String
        SCR_FILE = App_Path & "\DOC\PDF_MAKE.SCR"
        ' The trailing vbCrLf ends the command line the way Enter would.
        ACAD_SendCommand("SCRIPT " & SCR_FILE & vbCrLf, AcadDoc_Project)
ERR_Renamed:
        If Err.Number Then
            ACAD_PDF_MAKE = False
            Exit Function
        End If
        ACAD_PDF_MAKE = True
    End Function
    ''' <summary>
    ''' Prepares the workbook that the print routines write into. It makes sure the template exists,
    ''' picks the first free numbered name in today's folder and copies the template there. It then
    ''' opens the copy in a visible Excel and sets ExcelApp, xlBook and mysheet for later calls.
    ''' </summary>
    Function EXCELL_FILE_SUB() As Boolean

        ' This update call always runs once. It runs a second time only if the template is still
        ' missing after the first.
        UPDATEFILE_PROCESS_FILENAME("CATALOG", True)

        System.IO.Directory.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)
        OPEN_화일명칭 = App_Path & "\DOC\CATALOG-비AMCA.xlsx"
        If System.IO.File.Exists(OPEN_화일명칭) = False Then
            UPDATEFILE_PROCESS_FILENAME("CATALOG", True)

            If System.IO.File.Exists(OPEN_화일명칭) = False Then
                MsgBox("템플릿화일을 다운받을수 없습니다.")
                Return False
            End If
        End If
        ' Candidate names run from -0001 to -1001. Example: if -0001 and -0002 exist, -0003 is
        ' chosen. If all of them exist, SAVE_화일명칭 keeps the last one, -1001.
        For i As Integer = 0 To 1000
            SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & NOW_DATE & "-" & Format(i + 1, "0000") & ".xlsx"
            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists = False Then
                Exit For
            End If
        Next i

        ' The template is copied to the chosen name, which the loop above found free unless all
        ' names were taken.
        FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(SAVE_화일명칭)
        xlBook = ExcelApp.Workbooks
        ' mysheet is the active sheet of the workbook just opened, and the page routines write to
        ' it.
        mysheet = ExcelApp.ActiveSheet
        Return True
    End Function


    ''' <summary>
    ''' Prints catalogs in one of three modes. It prints the current one only, every selected grid
    ''' row, or every row. Excel output is bracketed by one workbook open before the loop and one
    ''' save after it.
    ''' </summary>
    Private Sub BT_PRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PRINT.Click

        On Error GoTo ERR_Renamed
        Dim Ix As Integer
        Dim tmp_MMAQ_DIFF As String
        Dim tmp_RPM_STEP As String

        ' The user's step values are kept here. They are written back before each row's
        ' MAKE_GRID_CMM_MMAQ, so every row uses them rather than whatever loading that row left in
        ' the fields.
        tmp_MMAQ_DIFF = TB_MMAQ_DIFF.Text
        tmp_RPM_STEP = TB_RPM_STEP.Text

        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' The workbook is needed only when the print option text contains "전체" or "도표". The same
        ' test guards the save below and the Excel page in 카다로그_출력.
        If CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표") Then
            ' On failure this jumps to cleanup with Err.Number 0. Only the message from
            ' EXCELL_FILE_SUB is seen.
            If Not EXCELL_FILE_SUB() Then GoTo ERR_Renamed
        End If
        If CB_PRINT_SELECT_ALL.Text = "현재만출력" Then
            Call 카다로그_출력()
        ElseIf CB_PRINT_SELECT_ALL.Text = "선택전체출력" Then
            ' Each selected row is loaded into the form fields by CATALOG_DISP before its page is
            ' printed. The page therefore always reflects the row, not earlier edits.
            For Ix = 0 To CATGRID_T.RowCount - 1
                If CATGRID_T.Rows(Ix).Selected = True Then
                    Call CATALOG_DISP(Ix, False)
                    If CB_MAKE_GRID_CMM_MMAQ.Checked Then
                        Me.TB_MMAQ_DIFF.Text = tmp_MMAQ_DIFF
                        Me.TB_RPM_STEP.Text = tmp_RPM_STEP
                        Call MAKE_GRID_CMM_MMAQ(True)
                    End If
                    Call 카다로그_출력()
                End If

            Next Ix

        Else
            For Ix = 0 To CATGRID_T.RowCount - 1
                Call CATALOG_DISP(Ix, False)
                If CB_MAKE_GRID_CMM_MMAQ.Checked Then
                    Me.TB_MMAQ_DIFF.Text = tmp_MMAQ_DIFF
                    Me.TB_RPM_STEP.Text = tmp_RPM_STEP
                    Call MAKE_GRID_CMM_MMAQ(True)
                End If
                Call 카다로그_출력()
            Next
        End If

        ' The workbook is saved once, after all pages are written.
        If (CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표")) Then
            If ExcelApp Is Nothing = False Then
                ExcelApp.ActiveWorkbook.Save()
            End If
        End If

        MY_MSG_BOX("출력이 완료되었습니다." & vbCrLf & "확인 바랍니다.")
        USER_LOGIN_HST("비암카타입 카다로그생성", "출력")
        ' Opens today's output folder so the results can be checked.
        Call System.Diagnostics.Process.Start(App_Path & "\DOC\카다로그\" & NOW_DATE)

' Both paths reach here, so the cursor and the DWG flag are always reset.
ERR_Renamed:
        카다로그_DWG_ = False
        Me.Cursor = Windows.Forms.Cursors.Default
        If Err.Number Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Produces one catalog page from the current form fields. An optional DWG copy is opened in
    ''' AutoCAD, and the graph is drawn at print size. An optional Excel page is then written, and
    ''' the print picture box and AutoCAD sheet are closed.
    ''' </summary>
    Public Sub 카다로그_출력()
        On Error GoTo ERR_Renamed
        Me.Cursor = Cursors.WaitCursor


        If CB_PRINT_DWG.Checked Then
            카다로그_DWG_ = True
            카다로그_ORG_DWG = App_Path & "\DOC\카다로그.DWG"
            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & TB_FANMODEL.Text & ".DWG"
            System.IO.Directory.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)
            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DWG"
            ' An older DWG for the same fan model on the same date is deleted first. Printing two
            ' rows with the same FANMODEL on one day leaves only the later drawing.
            If FileIO.FileSystem.GetFileInfo(카다로그_WORK_DWG).Exists Then
                FileIO.FileSystem.DeleteFile(카다로그_WORK_DWG)
            End If
            Call AUTOCAD_OPEN(카다로그_ORG_DWG, 카다로그_WORK_DWG)
        End If

        ' PRINT_NOW and the fixed 1390 × 944 size apply only while DrawGraph_GRAPH and the Excel
        ' page run. Both exit paths set PRINT_NOW back to False.
        PRINT_NOW = True
        PRINT_W = 1390
        PRINT_H = 944
        Call DrawGraph_GRAPH()

        If CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표") Then
            Call EXCELL_PRINT_PAGE_1()
        End If
        pbGraph_PRINT.Visible = False
        PRINT_NOW = False
        ' ACAD_Close is called even when no DWG was requested.
        ACAD_Close(AcadDoc_Sheet)

ERR_Renamed:
        If Err.Number Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            pbGraph_PRINT.Visible = False
            PRINT_NOW = False
            ACAD_Close(AcadDoc_Sheet)
        End If
        카다로그_DWG_ = False
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Adds DATA to an array where 0 marks an empty slot, unless the value is already there.
    ''' Example: {5, 0, 0} with 7 becomes {5, 7, 0}, and with 5 it stays unchanged. A full array
    ''' with no match is left unchanged. A value of 0 only refills the first empty slot, so 0 cannot
    ''' be stored as a distinct entry.
    ''' </summary>
    Sub STRING_FIND(ByRef DATA_STR() As Double, ByVal DATA As Double)
        Dim Ix As Integer
        For Ix = 0 To DATA_STR.GetUpperBound(0)
            If DATA_STR(Ix) = 0 Then
                DATA_STR(Ix) = DATA
                Exit For
            Else
                If DATA_STR(Ix) = DATA Then Exit For
            End If
        Next Ix

    End Sub
End Class
