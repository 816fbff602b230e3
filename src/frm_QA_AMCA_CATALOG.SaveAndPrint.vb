Imports System.IO
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Imports System.Drawing.Design

Imports System.Drawing.Drawing2D


Partial Public Class frm_QA_AMCA_CATALOG

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared at the start of DBA_SAVE_TABLE and set only in its error handler. SAVE_CATALOG_DATA
    ''' reads it right after that call to skip the success message and the redisplay.
    ''' </summary>
    Private DBA_SAVE_FAILED As Boolean

    ''' <summary>
    ''' Builds an INSERT or UPDATE for the catalog row from the form's controls and runs it, then
    ''' rewrites the sound-curve rows through DBA_SAVE_TABLE. MSGBOX_VIEW = False hides only the
    ''' success message. Errors are still shown.
    ''' </summary>
    Public Sub SAVE_CATALOG_DATA(Optional ByVal INSERT As Boolean = False, Optional MSGBOX_VIEW As Boolean = True)

        ' Any failure jumps to L20, which shows the error. Nothing is rolled back, so a catalog
        ' row written before a later failure stays in the table.
        On Error GoTo L20

        Dim SRC As String
        Dim SRC1 As String

        Dim CMD As System.Data.OleDb.OleDbCommand


        SRC = ""
        If INSERT Then
            ' The new number is written into TB_CAT_NO first, so that one value goes into the
            ' CAT_NO column and is also the key DATA_DISP reloads afterwards.
            TB_CAT_NO.Text = GET_AMCA_CATALOG_NO(False)

            ' SRC1 collects the column part and SRC the value part; they are joined after the last
            ' call. Only the final call passes True, so a new column should be added above it with
            ' False.
            SRC1 = "INSERT INTO " & TABLE_AMCA_CATALOG_T & " (  "
            INSERT_MAKE(SRC1, SRC, "CAT_NO", Me.TB_CAT_NO.Text, False)
            INSERT_MAKE(SRC1, SRC, "FANTYPE", Me.TB_FANTYPE.Text, False)
            INSERT_MAKE(SRC1, SRC, "FANMODEL", Me.TB_FANMODEL.Text, False)
            INSERT_MAKE(SRC1, SRC, "FAN_TYPE_DETAIL", Me.TB_FAN_TYPE_DETAIL.Text, False)
            INSERT_MAKE(SRC1, SRC, "FAN_ANGLE", Me.TB_FAN_ANGLE.Text, False)
            INSERT_MAKE(SRC1, SRC, "FANSIZE", Me.TB_FANSIZE.Text, False)
            INSERT_MAKE(SRC1, SRC, "FANSERIES", Me.TB_FANSERIES.Text, False)
            INSERT_MAKE(SRC1, SRC, "VERSION", Me.TB_VERSION.Text, False)
            INSERT_MAKE(SRC1, SRC, "FEG", Me.TB_FEG.Text, False)
            ' The value saved is the TB_AMCA_NO entry at the combo's list position, not the
            ' combo's text. The combo items and TB_AMCA_NO must therefore stay in the same order.
            INSERT_MAKE(SRC1, SRC, "AMCA_CURVE", Me.TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), False)
            INSERT_MAKE(SRC1, SRC, "성능자료", Me.TB_성능자료.Text, False)
            INSERT_MAKE(SRC1, SRC, "AMCA_DBA", Me.TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), False)
            INSERT_MAKE(SRC1, SRC, "소음자료", Me.TB_소음자료.Text, False)
            INSERT_MAKE(SRC1, SRC, "SOUND_DIST", Me.TB_SOUND_DIST.Text, False)
            INSERT_MAKE(SRC1, SRC, "WHEEL_DIA", Me.TB_WHEEL_DIA.Text, False)
            INSERT_MAKE(SRC1, SRC, "TIP_SPEED", Me.TB_TIP_SPEED.Text, False)

            INSERT_MAKE(SRC1, SRC, "DIM_OUT_X", Me.TB_DIM_OUT_X.Text, False)
            INSERT_MAKE(SRC1, SRC, "DIM_OUT_Y", Me.TB_DIM_OUT_Y.Text, False)
            INSERT_MAKE(SRC1, SRC, "DIM_OUT_AREA", Me.TB_DIM_OUT_AREA.Text, False)

            INSERT_MAKE(SRC1, SRC, "CLASS1", Me.TB_CLASS1.Text, False)
            INSERT_MAKE(SRC1, SRC, "CLASS2", Me.TB_CLASS2.Text, False)
            INSERT_MAKE(SRC1, SRC, "CLASS1_CONST", Me.TB_CLASS1_CONST.Text, False)
            INSERT_MAKE(SRC1, SRC, "CLASS2_CONST", Me.TB_CLASS2_CONST.Text, False)

            INSERT_MAKE(SRC1, SRC, "LIST_CMM", Me.TB_LIST_CMM.Text, False)
            INSERT_MAKE(SRC1, SRC, "LIST_MMAQ", Me.TB_LIST_MMAQ.Text, False)
            INSERT_MAKE(SRC1, SRC, "MMAQ_DIFF", Me.TB_MMAQ_DIFF.Text, False)

            INSERT_MAKE(SRC1, SRC, "G_CMM_START", Me.TB_G_CMM_START.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_CMM_USE_START", Me.TB_G_CMM_USE_START.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_CMM_USE_END", Me.TB_G_CMM_USE_END.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_DBA_START", Me.TB_G_DBA_START.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_DBA_END", Me.TB_G_DBA_END.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_DBA_STEP", Me.TB_G_DBA_STEP.Text, False)

            INSERT_MAKE(SRC1, SRC, "풍량시작_CMS", Me.TB_풍량시작_CMS.Text, False)
            INSERT_MAKE(SRC1, SRC, "풍량종료_CMS", Me.TB_풍량종료_CMS.Text, False)
            INSERT_MAKE(SRC1, SRC, "풍량시작_PT", Me.TB_풍량시작_PT.Text, False)
            INSERT_MAKE(SRC1, SRC, "풍량종료_PT", Me.TB_풍량종료_PT.Text, False)

            INSERT_MAKE(SRC1, SRC, "G_LIST_RPM", Me.TB_G_LIST_RPM.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_CMM_S", Me.TB_G_CMM_S.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_CMM_E", Me.TB_G_CMM_E.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_CMM_Q", Me.TB_G_CMM_Q.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_MMAQ_S", Me.TB_G_MMAQ_S.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_MMAQ_E", Me.TB_G_MMAQ_E.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_MMAQ_Q", Me.TB_G_MMAQ_Q.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_KW_S", Me.TB_G_KW_S.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_KW_E", Me.TB_G_KW_E.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_KW_Q", Me.TB_G_KW_Q.Text, False)
            INSERT_MAKE(SRC1, SRC, "G_LIST_EFF", Me.TB_G_LIST_EFF.Text, False)

            INSERT_MAKE(SRC1, SRC, "MIN_CMM", Me.TB_MIN_CMM.Text, False)
            INSERT_MAKE(SRC1, SRC, "MAX_CMM", Me.TB_MAX_CMM.Text, False)

            INSERT_MAKE(SRC1, SRC, "MIN_MMAQ", Me.TB_MIN_MMAQ.Text, False)
            INSERT_MAKE(SRC1, SRC, "MAX_MMAQ", Me.TB_MAX_MMAQ.Text, False)
            INSERT_MAKE(SRC1, SRC, "MIN_KW", Me.TB_MIN_KW.Text, False)
            INSERT_MAKE(SRC1, SRC, "MAX_KW", Me.TB_MAX_KW.Text, False)

            INSERT_MAKE(SRC1, SRC, "MIN_DBA", Me.TB_MIN_DBA.Text, False)
            INSERT_MAKE(SRC1, SRC, "MAX_DBA", Me.TB_MAX_DBA.Text, False)
            INSERT_MAKE(SRC1, SRC, "MIN_ETAS", Me.TB_MIN_ETAT.Text, False)
            INSERT_MAKE(SRC1, SRC, "MAX_ETAS", Me.TB_MAX_ETAT.Text, False)

            INSERT_MAKE(SRC1, SRC, "COLOR_MMAQ", Me.TB_COLOR_MMAQ.Text, False)
            INSERT_MAKE(SRC1, SRC, "COLOR_KW", Me.TB_COLOR_KW.Text, False)
            INSERT_MAKE(SRC1, SRC, "COLOR_DBA", Me.TB_COLOR_DBA.Text, False)
            INSERT_MAKE(SRC1, SRC, "COLOR_EFF", Me.TB_COLOR_EFF.Text, False)

            INSERT_MAKE(SRC1, SRC, "DBA_ADD", Me.TB_DBA_ADD.Text, False)


            ' On insert the margin values come from _AMCA_CAT_T_REC. The update branch reads the
            ' MARGINE_* controls instead.
            INSERT_MAKE(SRC1, SRC, "MARGINE_DOWN", _AMCA_CAT_T_REC.MARGINE_DOWN, False)
            INSERT_MAKE(SRC1, SRC, "MARGINE_UP", _AMCA_CAT_T_REC.MARGINE_UP, False)
            INSERT_MAKE(SRC1, SRC, "MARGINE_LR", _AMCA_CAT_T_REC.MARGINE_LR, False)
            INSERT_MAKE(SRC1, SRC, "MARGINE_LRLEFT", _AMCA_CAT_T_REC.MARGINE_LRLEFT, False)
            INSERT_MAKE(SRC1, SRC, "MARGINE_LRRIGHT", _AMCA_CAT_T_REC.MARGINE_LRRIGHT, False)

            INSERT_MAKE(SRC1, SRC, "COLOR_USE_RANGE", Me.TB_COLOR_USE_RANGE.Text, True)

            ' Column list first, then values, giving one complete INSERT statement.
            SRC = SRC1 & SRC

            ' History is logged before the statement runs, in both branches, so the entry exists
            ' even if the write then fails.
            USER_LOGIN_HST("암카타입 카다로그생성", "신규등록")
        Else
            USER_LOGIN_HST("암카타입 카다로그생성", "수정등록")
            SRC = " UPDATE " & TABLE_AMCA_CATALOG_T & " SET "
            ' CAT_NO is also in the SET list, and the WHERE below binds the same TB_CAT_NO text.
            ' The row that gets updated is therefore the one matching whatever the box holds at
            ' save time.
            UPDATE_MAKE(SRC, "CAT_NO", Me.TB_CAT_NO.Text, False)
            UPDATE_MAKE(SRC, "FANTYPE", Me.TB_FANTYPE.Text, False)
            UPDATE_MAKE(SRC, "FANMODEL", Me.TB_FANMODEL.Text, False)
            UPDATE_MAKE(SRC, "FAN_TYPE_DETAIL", Me.TB_FAN_TYPE_DETAIL.Text, False)
            UPDATE_MAKE(SRC, "FAN_ANGLE", Me.TB_FAN_ANGLE.Text, False)
            UPDATE_MAKE(SRC, "FANSIZE", Me.TB_FANSIZE.Text, False)
            UPDATE_MAKE(SRC, "FANSERIES", Me.TB_FANSERIES.Text, False)
            UPDATE_MAKE(SRC, "VERSION", Me.TB_VERSION.Text, False)
            UPDATE_MAKE(SRC, "FEG", Me.TB_FEG.Text, False)
            UPDATE_MAKE(SRC, "AMCA_CURVE", Me.TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), False)
            UPDATE_MAKE(SRC, "성능자료", Me.TB_성능자료.Text, False)
            UPDATE_MAKE(SRC, "AMCA_DBA", Me.TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), False)
            UPDATE_MAKE(SRC, "소음자료", Me.TB_소음자료.Text, False)
            UPDATE_MAKE(SRC, "SOUND_DIST", Me.TB_SOUND_DIST.Text, False)
            UPDATE_MAKE(SRC, "WHEEL_DIA", Me.TB_WHEEL_DIA.Text, False)
            UPDATE_MAKE(SRC, "TIP_SPEED", Me.TB_TIP_SPEED.Text, False)

            UPDATE_MAKE(SRC, "DIM_OUT_X", Me.TB_DIM_OUT_X.Text, False)
            UPDATE_MAKE(SRC, "DIM_OUT_Y", Me.TB_DIM_OUT_Y.Text, False)
            UPDATE_MAKE(SRC, "DIM_OUT_AREA", Me.TB_DIM_OUT_AREA.Text, False)

            UPDATE_MAKE(SRC, "CLASS1", Me.TB_CLASS1.Text, False)
            UPDATE_MAKE(SRC, "CLASS2", Me.TB_CLASS2.Text, False)
            UPDATE_MAKE(SRC, "CLASS1_CONST", Me.TB_CLASS1_CONST.Text, False)
            UPDATE_MAKE(SRC, "CLASS2_CONST", Me.TB_CLASS2_CONST.Text, False)

            UPDATE_MAKE(SRC, "LIST_CMM", Me.TB_LIST_CMM.Text, False)
            UPDATE_MAKE(SRC, "LIST_MMAQ", Me.TB_LIST_MMAQ.Text, False)
            UPDATE_MAKE(SRC, "MMAQ_DIFF", Me.TB_MMAQ_DIFF.Text, False)

            UPDATE_MAKE(SRC, "G_CMM_START", Me.TB_G_CMM_START.Text, False)
            UPDATE_MAKE(SRC, "G_CMM_USE_START", Me.TB_G_CMM_USE_START.Text, False)
            UPDATE_MAKE(SRC, "G_CMM_USE_END", Me.TB_G_CMM_USE_END.Text, False)
            UPDATE_MAKE(SRC, "G_DBA_START", Me.TB_G_DBA_START.Text, False)
            UPDATE_MAKE(SRC, "G_DBA_END", Me.TB_G_DBA_END.Text, False)
            UPDATE_MAKE(SRC, "G_DBA_STEP", Me.TB_G_DBA_STEP.Text, False)

            UPDATE_MAKE(SRC, "풍량시작_CMS", Me.TB_풍량시작_CMS.Text, False)
            UPDATE_MAKE(SRC, "풍량종료_CMS", Me.TB_풍량종료_CMS.Text, False)
            UPDATE_MAKE(SRC, "풍량시작_PT", Me.TB_풍량시작_PT.Text, False)
            UPDATE_MAKE(SRC, "풍량종료_PT", Me.TB_풍량종료_PT.Text, False)

            UPDATE_MAKE(SRC, "G_LIST_RPM", Me.TB_G_LIST_RPM.Text, False)
            UPDATE_MAKE(SRC, "G_CMM_S", Me.TB_G_CMM_S.Text, False)
            UPDATE_MAKE(SRC, "G_CMM_E", Me.TB_G_CMM_E.Text, False)
            UPDATE_MAKE(SRC, "G_CMM_Q", Me.TB_G_CMM_Q.Text, False)
            UPDATE_MAKE(SRC, "G_MMAQ_S", Me.TB_G_MMAQ_S.Text, False)
            UPDATE_MAKE(SRC, "G_MMAQ_E", Me.TB_G_MMAQ_E.Text, False)
            UPDATE_MAKE(SRC, "G_MMAQ_Q", Me.TB_G_MMAQ_Q.Text, False)
            UPDATE_MAKE(SRC, "G_KW_S", Me.TB_G_KW_S.Text, False)
            UPDATE_MAKE(SRC, "G_KW_E", Me.TB_G_KW_E.Text, False)
            UPDATE_MAKE(SRC, "G_KW_Q", Me.TB_G_KW_Q.Text, False)
            UPDATE_MAKE(SRC, "G_LIST_EFF", Me.TB_G_LIST_EFF.Text, False)

            UPDATE_MAKE(SRC, "MIN_CMM", Me.TB_MIN_CMM.Text, False)
            UPDATE_MAKE(SRC, "MAX_CMM", Me.TB_MAX_CMM.Text, False)

            UPDATE_MAKE(SRC, "MIN_MMAQ", Me.TB_MIN_MMAQ.Text, False)
            UPDATE_MAKE(SRC, "MAX_MMAQ", Me.TB_MAX_MMAQ.Text, False)
            UPDATE_MAKE(SRC, "MIN_KW", Me.TB_MIN_KW.Text, False)
            UPDATE_MAKE(SRC, "MAX_KW", Me.TB_MAX_KW.Text, False)

            UPDATE_MAKE(SRC, "MIN_DBA", Me.TB_MIN_DBA.Text, False)
            UPDATE_MAKE(SRC, "MAX_DBA", Me.TB_MAX_DBA.Text, False)
            UPDATE_MAKE(SRC, "MIN_ETAS", Me.TB_MIN_ETAT.Text, False)
            UPDATE_MAKE(SRC, "MAX_ETAS", Me.TB_MAX_ETAT.Text, False)

            UPDATE_MAKE(SRC, "COLOR_MMAQ", Me.TB_COLOR_MMAQ.Text, False)
            UPDATE_MAKE(SRC, "COLOR_KW", Me.TB_COLOR_KW.Text, False)
            UPDATE_MAKE(SRC, "COLOR_DBA", Me.TB_COLOR_DBA.Text, False)
            UPDATE_MAKE(SRC, "COLOR_EFF", Me.TB_COLOR_EFF.Text, False)

            UPDATE_MAKE(SRC, "DBA_ADD", TB_DBA_ADD.Text, False)

            UPDATE_MAKE(SRC, "MARGINE_DOWN", MARGINE_DOWN.Text, False)
            UPDATE_MAKE(SRC, "MARGINE_UP", MARGINE_UP.Text, False)
            UPDATE_MAKE(SRC, "MARGINE_LR", MARGINE_LR.Text, False)
            UPDATE_MAKE(SRC, "MARGINE_LRLEFT", MARGINE_LRLEFT.Text, False)
            UPDATE_MAKE(SRC, "MARGINE_LRRIGHT", MARGINE_LRRIGHT.Text, False)
            UPDATE_MAKE(SRC, "COLOR_USE_RANGE", TB_COLOR_USE_RANGE.Text, True)

            ' This is the only placeholder. Every other value is written into the SQL text by
            ' UPDATE_MAKE. OleDb binds ? by position, not by the parameter name.
            SRC = SRC & " WHERE CAT_NO = ?"

        End If

        CMD = New System.Data.OleDb.OleDbCommand(SRC, SQL_CON())
        ' The INSERT text has no placeholder, so the parameter is added only for the update.
        If Not INSERT Then
            CMD.Parameters.AddWithValue("@CAT_NO", Me.TB_CAT_NO.Text)
        End If

        ' An UPDATE that matches no row raises no error, and the save goes on to the curve table.
        CMD.ExecuteNonQuery()

        ' The curve rows are saved after the catalog row. If that fails, DBA_SAVE_TABLE has
        ' already shown the error, so this only stops here.
        DBA_SAVE_TABLE()
        If DBA_SAVE_FAILED Then Exit Sub
        If MSGBOX_VIEW = True Then
            MY_MSG_BOX("저장이 완료되었습니다.")
        End If
        If INSERT Then
            ' After an insert the form is reloaded by the newly issued number.
            DATA_DISP(TB_CAT_NO.Text)
        Else
            CATALOG_DISP(-1, True)
        End If

' Normal completion also falls through to here, so the message appears only when Err.Number is not
' zero.
L20:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If


    End Sub
    ''' <summary>
    ''' Deletes every curve row for the current CAT_NO, then writes one row per point of each
    ''' DB_CURVE entry. Example: two curves holding 3 and 0 points give three rows, SEQ_NO 0 to 2,
    ''' all with the first curve's DBA. If DB_CURVE is Nothing, the catalog is left with no curve
    ''' rows.
    ''' </summary>
    Public Sub DBA_SAVE_TABLE()

        On Error GoTo L20

        Dim SRC As String
        Dim I As Integer
        Dim J As Integer
        Dim SRC_IN As String

        Dim CMD As System.Data.OleDb.OleDbCommand


        ' Reset here so a failure from an earlier call does not stop a later save.
        DBA_SAVE_FAILED = False
        SRC = "DELETE FROM  " & TABLE_AMCA_CATALOG_LWA_CURVE_T & "  WHERE CAT_NO = ?"

        CMD = New System.Data.OleDb.OleDbCommand(SRC, SQL_CON())
        CMD.Parameters.AddWithValue("@CAT_NO", Me.TB_CAT_NO.Text)
        CMD.ExecuteNonQuery()
        ' Returns after the delete with the flag still False, so an empty curve set counts as a
        ' successful save.
        If DB_CURVE Is Nothing Then Exit Sub

        For I = 0 To DB_CURVE.GetUpperBound(0)
            ' Curves with no points write no rows.
            If DB_CURVE(I).DB_DATA Is Nothing Then Continue For

            For J = 0 To DB_CURVE(I).DB_DATA.GetUpperBound(0)
                ' Both halves are rebuilt for every point, because INSERT_MAKE appends to whatever
                ' the strings already hold.
                SRC_IN = "INSERT INTO " & TABLE_AMCA_CATALOG_LWA_CURVE_T & " (  "
                SRC = ""
                INSERT_MAKE(SRC_IN, SRC, "CAT_NO", Me.TB_CAT_NO.Text, False)

                INSERT_MAKE(SRC_IN, SRC, "DBA", DB_CURVE(I).DBA, False)
                ' SEQ_NO is the point's position in DB_DATA and restarts at 0 for each curve.
                ' ADD_DB_CURVE_PT can insert points mid-array, so this index records the final
                ' order.
                INSERT_MAKE(SRC_IN, SRC, "SEQ_NO", J, False)

                INSERT_MAKE(SRC_IN, SRC, "CMM", DB_CURVE(I).DB_DATA(J).CMM, False)
                INSERT_MAKE(SRC_IN, SRC, "MMAQ", DB_CURVE(I).DB_DATA(J).MMAQ, False)
                INSERT_MAKE(SRC_IN, SRC, "MMAQ_T", DB_CURVE(I).DB_DATA(J).MMAQ_T, False)
                INSERT_MAKE(SRC_IN, SRC, "DBA_ORG", DB_CURVE(I).DB_DATA(J).DBA_ORG, False)

                INSERT_MAKE(SRC_IN, SRC, "RPM", DB_CURVE(I).DB_DATA(J).RPM, True)

                SRC = SRC_IN & SRC
                ' Each point runs as its own command with no transaction around the loop. An error
                ' goes to L20, and the rows already inserted stay.
                CMD = New System.Data.OleDb.OleDbCommand(SRC, SQL_CON())
                CMD.ExecuteNonQuery()
            Next J
        Next I

L20:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            ' SAVE_CATALOG_DATA checks this flag to stop before its success message.
            DBA_SAVE_FAILED = True
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Sends a SCRIPT command naming DOC\PDF_MAKE.SCR under App_Path to the given drawing document.
    ''' Returns True once the command has been sent.
    ''' </summary>
    Public Function ACAD_PDF_MAKE(ByVal AcadDoc_Project As Object) As Boolean

        On Error GoTo L10

        Dim 화일명칭 As String

        화일명칭 = App_Path & "\DOC\PDF_MAKE.SCR"

        ACAD_SendCommand("SCRIPT " & 화일명칭 & vbCrLf, AcadDoc_Project)

' On error the function exits without assigning a result, so it returns the Boolean default,
' False.
L10:
        If Err.Number <> 0 Then
            Exit Function
        End If
        Return True
    End Function
    ''' <summary>
    ''' Copies the catalog template into a dated folder under a fresh numbered name and opens that
    ''' copy visibly. It sets the shared ExcelApp, xlBook and mysheet fields that later output code
    ''' writes to.
    ''' </summary>
    Public Function EXCELL_FILE_SUB() As Boolean

        Dim I As Integer

        ' A template refresh is requested first, then once more if the file is still missing. Only
        ' after both attempts does it give up and return False.
        UPDATEFILE_PROCESS_FILENAME("CATALOG", True)

        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)

        OPEN_화일명칭 = App_Path & "\DOC\CATALOG-AMCA.xlsx"

        If FileIO.FileSystem.FileExists(OPEN_화일명칭) = False Then
            UPDATEFILE_PROCESS_FILENAME("CATALOG", True)
            If FileIO.FileSystem.FileExists(OPEN_화일명칭) = False Then
                MsgBox("템플릿화일을 다운받을수 없습니다.")
                Return False
            End If
        End If

        ' Takes the first free name from NOW_DATE-0001 to NOW_DATE-1001; with -0001 and -0002
        ' present it picks -0003. If all 1001 exist, the last name stays set and CopyFile raises
        ' because the target exists. With no handler here, that error goes to the caller.
        For I = 0 To 1000
            SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & NOW_DATE & "-" & Format(I + 1, "0000") & ".xlsx"
            With FileIO.FileSystem.GetFileInfo(SAVE_화일명칭)
                If .Exists = False Then Exit For
            End With
        Next I

        ' Output goes into a copy, so the template itself stays unchanged for the next run.
        FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)


        ExcelApp = START_EXCELL()

        ExcelApp.visible = True


        ExcelApp.Workbooks.Open(SAVE_화일명칭)
        xlBook = ExcelApp.Workbooks
        ' mysheet is whichever sheet is active when the copied workbook opens.
        mysheet = ExcelApp.ActiveSheet

        Return True
    End Function

    ''' <summary>
    ''' Prints the current row, the selected rows or every grid row. When option 0 is chosen, a
    ''' fresh workbook is prepared first and saved at the end.
    ''' </summary>
    Private Sub BT_PRINT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_PRINT.Click

        On Error GoTo L20

        Dim I As Integer
        Dim NOW_MMWG_MARGINE As String
        Dim NOW_RPM_STEP As String

        NOW_MMWG_MARGINE = TB_MMAQ_DIFF.Text
        NOW_RPM_STEP = TB_RPM_STEP.Text

        Me.Cursor = Cursors.WaitCursor

        If CB_PRINT_OPTION.SelectedIndex = 0 Then
            ' A missing template jumps to L20 with Err.Number at 0. The cursor is restored, and
            ' only the message from EXCELL_FILE_SUB is shown.
            If Not EXCELL_FILE_SUB() Then GoTo L20
        End If

        ' The mode is chosen by exact item text, so these literals must match the combo's items.
        ' Any other text prints every row.
        If CB_PRINT_SELECT_ALL.Text = "현재만출력" Then
            카다로그_출력()
        ElseIf CB_PRINT_SELECT_ALL.Text = "선택전체출력" Then
            For I = 0 To CATGRID_T.RowCount - 1
                If CATGRID_T.Rows(I).Selected Then
                    CATALOG_DISP(I, False)
                    카다로그_출력()
                End If
            Next I
        Else
            For I = 0 To CATGRID_T.RowCount - 1
                CATALOG_DISP(I, False)
                카다로그_출력()
            Next I
        End If


        ' Saved only for option 0, the only path that opened a workbook.
        If CB_PRINT_OPTION.SelectedIndex = 0 Then
            If ExcelApp IsNot Nothing Then
                ExcelApp.ActiveWorkbook.Save()
            End If
        End If

        MY_MSG_BOX("출력이 완료되었습니다." & vbCrLf & "확인 바랍니다.")
        USER_LOGIN_HST("암카타입 카다로그생성", "출력")
        Process.Start(App_Path & "\DOC\카다로그\" & NOW_DATE)

L20:

        카다로그_DWG_ = False
        ' L20 is also reached on success, so the flag reset and cursor restore run on every path.
        Me.Cursor = Cursors.Default

        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If


    End Sub

End Class
