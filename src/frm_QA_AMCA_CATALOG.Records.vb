' Moves one catalog record between the CATGRID_T grid and the form's edit controls, and handles
' the insert, update and delete buttons. CATALOG_DISP copies one row in either direction. In the
' read direction it fills every box from the grid, then refreshes the performance table and opens
' curve data for the catalog number it just loaded. In the write direction it pushes box text back
' into the same columns. A grid selection change runs the read direction and then either redraws
' the graph or blanks it, while the save buttons confirm with the user before calling
' SAVE_CATALOG_DATA or deleting rows in the database.
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ROW_NO of -1 means the grid's current row. GRID_SET picks the direction: True copies control
    ''' text into the grid row, and the default False loads that row into the controls. With an
    ''' empty grid or no current row it returns without touching anything.
    ''' </summary>
    Public Sub CATALOG_DISP(Optional ByVal ROW_NO As Integer = -1, Optional ByVal GRID_SET As Boolean = False)
        ' Holds the AMCA_CURVE and then the AMCA_DBA cell, so SET_AMCA_NO_TEXT rather than a text
        ' box decides how each appears in its combo.
        Dim DMY_AMCA_NO As String
        If CATGRID_T.RowCount <= 0 Then Exit Sub
        If ROW_NO < 0 Then
            If CATGRID_T.CurrentRow Is Nothing Then Exit Sub
            ' For example, with the third grid row selected ROW_NO becomes 2, because the index is
            ' zero-based.
            ROW_NO = CATGRID_T.CurrentRow.Index
        End If
        ' Write-back direction. FANSIZE is written back from its box like the other columns.
        If GRID_SET Then
            DataBase_Control.Grid_Set_Data(TB_CAT_NO.Text, CATGRID_T, "CAT_NO", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FANTYPE.Text, CATGRID_T, "FANTYPE", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FAN_TYPE_DETAIL.Text, CATGRID_T, "FAN_TYPE_DETAIL", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FANSIZE.Text, CATGRID_T, "FANSIZE", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FAN_ANGLE.Text, CATGRID_T, "FAN_ANGLE", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FANMODEL.Text, CATGRID_T, "FANMODEL", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_FANSERIES.Text, CATGRID_T, "FANSERIES", ROW_NO)

            DataBase_Control.Grid_Set_Data(TB_VERSION.Text, CATGRID_T, "VERSION", ROW_NO)
            ' The AMCA columns store the TB_AMCA_NO entry at the combo's selected index, not the
            ' combo's visible text; the read branch sends the cell through SET_AMCA_NO_TEXT
            ' instead.
            DataBase_Control.Grid_Set_Data(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), CATGRID_T, "AMCA_CURVE", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_성능자료.Text, CATGRID_T, "성능자료", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), CATGRID_T, "AMCA_DBA", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_소음자료.Text, CATGRID_T, "소음자료", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_SOUND_DIST.Text, CATGRID_T, "SOUND_DIST", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_WHEEL_DIA.Text, CATGRID_T, "WHEEL_DIA", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_TIP_SPEED.Text, CATGRID_T, "TIP_SPEED", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_DIM_OUT_X.Text, CATGRID_T, "DIM_OUT_X", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_DIM_OUT_Y.Text, CATGRID_T, "DIM_OUT_Y", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_DIM_OUT_AREA.Text, CATGRID_T, "DIM_OUT_AREA", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_CLASS1.Text, CATGRID_T, "CLASS1", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_CLASS2.Text, CATGRID_T, "CLASS2", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_CLASS1_CONST.Text, CATGRID_T, "CLASS1_CONST", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_CLASS2_CONST.Text, CATGRID_T, "CLASS2_CONST", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_LIST_CMM.Text, CATGRID_T, "LIST_CMM", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_LIST_MMAQ.Text, CATGRID_T, "LIST_MMAQ", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MMAQ_DIFF.Text, CATGRID_T, "MMAQ_DIFF", ROW_NO)


            DataBase_Control.Grid_Set_Data(TB_G_CMM_START.Text, CATGRID_T, "G_CMM_START", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_CMM_USE_START.Text, CATGRID_T, "G_CMM_USE_START", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_CMM_USE_END.Text, CATGRID_T, "G_CMM_USE_END", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_DBA_START.Text, CATGRID_T, "G_DBA_START", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_DBA_END.Text, CATGRID_T, "G_DBA_END", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_DBA_STEP.Text, CATGRID_T, "G_DBA_STEP", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_풍량시작_CMS.Text, CATGRID_T, "풍량시작_CMS", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_풍량종료_CMS.Text, CATGRID_T, "풍량종료_CMS", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_풍량시작_PT.Text, CATGRID_T, "풍량시작_PT", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_풍량종료_PT.Text, CATGRID_T, "풍량종료_PT", ROW_NO)

            DataBase_Control.Grid_Set_Data(TB_G_LIST_RPM.Text, CATGRID_T, "G_LIST_RPM", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_CMM_S.Text, CATGRID_T, "G_CMM_S", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_CMM_E.Text, CATGRID_T, "G_CMM_E", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_CMM_Q.Text, CATGRID_T, "G_CMM_Q", ROW_NO)

            DataBase_Control.Grid_Set_Data(TB_G_MMAQ_S.Text, CATGRID_T, "G_MMAQ_S", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_MMAQ_E.Text, CATGRID_T, "G_MMAQ_E", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_MMAQ_Q.Text, CATGRID_T, "G_MMAQ_Q", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_KW_S.Text, CATGRID_T, "G_KW_S", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_KW_E.Text, CATGRID_T, "G_KW_E", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_KW_Q.Text, CATGRID_T, "G_KW_Q", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_G_LIST_EFF.Text, CATGRID_T, "G_LIST_EFF", ROW_NO)

            DataBase_Control.Grid_Set_Data(TB_MIN_CMM.Text, CATGRID_T, "MIN_CMM", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MAX_CMM.Text, CATGRID_T, "MAX_CMM", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MIN_MMAQ.Text, CATGRID_T, "MIN_MMAQ", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MAX_MMAQ.Text, CATGRID_T, "MAX_MMAQ", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MIN_KW.Text, CATGRID_T, "MIN_KW", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MAX_KW.Text, CATGRID_T, "MAX_KW", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MIN_DBA.Text, CATGRID_T, "MIN_DBA", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MAX_DBA.Text, CATGRID_T, "MAX_DBA", ROW_NO)
            ' The TB_MIN_ETAT and TB_MAX_ETAT boxes pair with columns MIN_ETAS and MAX_ETAS, and
            ' the read branch keeps the same pairing, so renaming one side means changing both
            ' lists.
            DataBase_Control.Grid_Set_Data(TB_MIN_ETAT.Text, CATGRID_T, "MIN_ETAS", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_MAX_ETAT.Text, CATGRID_T, "MAX_ETAS", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_COLOR_MMAQ.Text, CATGRID_T, "COLOR_MMAQ", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_COLOR_KW.Text, CATGRID_T, "COLOR_KW", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_COLOR_DBA.Text, CATGRID_T, "COLOR_DBA", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_COLOR_EFF.Text, CATGRID_T, "COLOR_EFF", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_DBA_ADD.Text, CATGRID_T, "DBA_ADD", ROW_NO)
            DataBase_Control.Grid_Set_Data(TB_COLOR_USE_RANGE.Text, CATGRID_T, "COLOR_USE_RANGE", ROW_NO)

            ' The margin boxes have no TB_ prefix but follow the same box-to-column pairing as the
            ' rest.
            DataBase_Control.Grid_Set_Data(MARGINE_DOWN.Text, CATGRID_T, "MARGINE_DOWN", ROW_NO)
            DataBase_Control.Grid_Set_Data(MARGINE_UP.Text, CATGRID_T, "MARGINE_UP", ROW_NO)
            DataBase_Control.Grid_Set_Data(MARGINE_LR.Text, CATGRID_T, "MARGINE_LR", ROW_NO)
            DataBase_Control.Grid_Set_Data(MARGINE_LRLEFT.Text, CATGRID_T, "MARGINE_LRLEFT", ROW_NO)
            DataBase_Control.Grid_Set_Data(MARGINE_LRRIGHT.Text, CATGRID_T, "MARGINE_LRRIGHT", ROW_NO)
        Else
            ' The read list mirrors the write list column for column. A column added to one branch
            ' needs its matching line in the other, or its value will load but never be written
            ' back, or the reverse.
            DataBase_Control.Grid_Data(TB_CAT_NO.Text, CATGRID_T, "CAT_NO", ROW_NO)
            DataBase_Control.Grid_Data(TB_FANTYPE.Text, CATGRID_T, "FANTYPE", ROW_NO)
            DataBase_Control.Grid_Data(TB_FAN_TYPE_DETAIL.Text, CATGRID_T, "FAN_TYPE_DETAIL", ROW_NO)
            DataBase_Control.Grid_Data(TB_FANSIZE.Text, CATGRID_T, "FANSIZE", ROW_NO)
            DataBase_Control.Grid_Data(TB_FAN_ANGLE.Text, CATGRID_T, "FAN_ANGLE", ROW_NO)
            DataBase_Control.Grid_Data(TB_FANMODEL.Text, CATGRID_T, "FANMODEL", ROW_NO)
            DataBase_Control.Grid_Data(TB_FANSERIES.Text, CATGRID_T, "FANSERIES", ROW_NO)
            DataBase_Control.Grid_Data(TB_VERSION.Text, CATGRID_T, "VERSION", ROW_NO)
            ' DMY_AMCA_NO is reused for both AMCA columns, and each value is handed to
            ' SET_AMCA_NO_TEXT before the next Grid_Data call on the same variable.
            DataBase_Control.Grid_Data(DMY_AMCA_NO, CATGRID_T, "AMCA_CURVE", ROW_NO)
            Me.SET_AMCA_NO_TEXT(DMY_AMCA_NO, TB_AMCA_CURVE)
            ' Calls the text-change handler directly for the curve combo; the DBA combo loaded
            ' just below gets no such call.
            My_Control_Text_Change(TB_AMCA_CURVE, Nothing)
            DataBase_Control.Grid_Data(TB_성능자료.Text, CATGRID_T, "성능자료", ROW_NO)
            DataBase_Control.Grid_Data(DMY_AMCA_NO, CATGRID_T, "AMCA_DBA", ROW_NO)
            Me.SET_AMCA_NO_TEXT(DMY_AMCA_NO, TB_AMCA_DBA)
            DataBase_Control.Grid_Data(TB_소음자료.Text, CATGRID_T, "소음자료", ROW_NO)
            DataBase_Control.Grid_Data(TB_SOUND_DIST.Text, CATGRID_T, "SOUND_DIST", ROW_NO)
            DataBase_Control.Grid_Data(TB_WHEEL_DIA.Text, CATGRID_T, "WHEEL_DIA", ROW_NO)
            DataBase_Control.Grid_Data(TB_TIP_SPEED.Text, CATGRID_T, "TIP_SPEED", ROW_NO)
            DataBase_Control.Grid_Data(TB_DIM_OUT_X.Text, CATGRID_T, "DIM_OUT_X", ROW_NO)
            DataBase_Control.Grid_Data(TB_DIM_OUT_Y.Text, CATGRID_T, "DIM_OUT_Y", ROW_NO)
            DataBase_Control.Grid_Data(TB_DIM_OUT_AREA.Text, CATGRID_T, "DIM_OUT_AREA", ROW_NO)
            DataBase_Control.Grid_Data(TB_CLASS1.Text, CATGRID_T, "CLASS1", ROW_NO)
            DataBase_Control.Grid_Data(TB_CLASS2.Text, CATGRID_T, "CLASS2", ROW_NO)
            DataBase_Control.Grid_Data(TB_CLASS1_CONST.Text, CATGRID_T, "CLASS1_CONST", ROW_NO)
            DataBase_Control.Grid_Data(TB_CLASS2_CONST.Text, CATGRID_T, "CLASS2_CONST", ROW_NO)
            DataBase_Control.Grid_Data(TB_LIST_CMM.Text, CATGRID_T, "LIST_CMM", ROW_NO)
            DataBase_Control.Grid_Data(TB_LIST_MMAQ.Text, CATGRID_T, "LIST_MMAQ", ROW_NO)
            DataBase_Control.Grid_Data(TB_MMAQ_DIFF.Text, CATGRID_T, "MMAQ_DIFF", ROW_NO)


            DataBase_Control.Grid_Data(TB_G_CMM_START.Text, CATGRID_T, "G_CMM_START", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_CMM_USE_START.Text, CATGRID_T, "G_CMM_USE_START", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_CMM_USE_END.Text, CATGRID_T, "G_CMM_USE_END", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_DBA_START.Text, CATGRID_T, "G_DBA_START", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_DBA_END.Text, CATGRID_T, "G_DBA_END", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_DBA_STEP.Text, CATGRID_T, "G_DBA_STEP", ROW_NO)
            DataBase_Control.Grid_Data(TB_풍량시작_CMS.Text, CATGRID_T, "풍량시작_CMS", ROW_NO)
            DataBase_Control.Grid_Data(TB_풍량종료_CMS.Text, CATGRID_T, "풍량종료_CMS", ROW_NO)
            DataBase_Control.Grid_Data(TB_풍량시작_PT.Text, CATGRID_T, "풍량시작_PT", ROW_NO)
            DataBase_Control.Grid_Data(TB_풍량종료_PT.Text, CATGRID_T, "풍량종료_PT", ROW_NO)

            DataBase_Control.Grid_Data(TB_G_LIST_RPM.Text, CATGRID_T, "G_LIST_RPM", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_CMM_S.Text, CATGRID_T, "G_CMM_S", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_CMM_E.Text, CATGRID_T, "G_CMM_E", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_CMM_Q.Text, CATGRID_T, "G_CMM_Q", ROW_NO)

            DataBase_Control.Grid_Data(TB_G_MMAQ_S.Text, CATGRID_T, "G_MMAQ_S", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_MMAQ_E.Text, CATGRID_T, "G_MMAQ_E", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_MMAQ_Q.Text, CATGRID_T, "G_MMAQ_Q", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_KW_S.Text, CATGRID_T, "G_KW_S", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_KW_E.Text, CATGRID_T, "G_KW_E", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_KW_Q.Text, CATGRID_T, "G_KW_Q", ROW_NO)
            DataBase_Control.Grid_Data(TB_G_LIST_EFF.Text, CATGRID_T, "G_LIST_EFF", ROW_NO)

            DataBase_Control.Grid_Data(TB_MIN_CMM.Text, CATGRID_T, "MIN_CMM", ROW_NO)
            DataBase_Control.Grid_Data(TB_MAX_CMM.Text, CATGRID_T, "MAX_CMM", ROW_NO)
            DataBase_Control.Grid_Data(TB_MIN_MMAQ.Text, CATGRID_T, "MIN_MMAQ", ROW_NO)
            DataBase_Control.Grid_Data(TB_MAX_MMAQ.Text, CATGRID_T, "MAX_MMAQ", ROW_NO)
            DataBase_Control.Grid_Data(TB_MIN_KW.Text, CATGRID_T, "MIN_KW", ROW_NO)
            DataBase_Control.Grid_Data(TB_MAX_KW.Text, CATGRID_T, "MAX_KW", ROW_NO)
            DataBase_Control.Grid_Data(TB_MIN_DBA.Text, CATGRID_T, "MIN_DBA", ROW_NO)
            DataBase_Control.Grid_Data(TB_MAX_DBA.Text, CATGRID_T, "MAX_DBA", ROW_NO)
            DataBase_Control.Grid_Data(TB_MIN_ETAT.Text, CATGRID_T, "MIN_ETAS", ROW_NO)
            DataBase_Control.Grid_Data(TB_MAX_ETAT.Text, CATGRID_T, "MAX_ETAS", ROW_NO)
            DataBase_Control.Grid_Data(TB_COLOR_MMAQ.Text, CATGRID_T, "COLOR_MMAQ", ROW_NO)
            DataBase_Control.Grid_Data(TB_COLOR_KW.Text, CATGRID_T, "COLOR_KW", ROW_NO)
            DataBase_Control.Grid_Data(TB_COLOR_DBA.Text, CATGRID_T, "COLOR_DBA", ROW_NO)
            DataBase_Control.Grid_Data(TB_COLOR_EFF.Text, CATGRID_T, "COLOR_EFF", ROW_NO)
            DataBase_Control.Grid_Data(TB_DBA_ADD.Text, CATGRID_T, "DBA_ADD", ROW_NO)
            DataBase_Control.Grid_Data(TB_COLOR_USE_RANGE.Text, CATGRID_T, "COLOR_USE_RANGE", ROW_NO)

            DataBase_Control.Grid_Data(MARGINE_DOWN.Text, CATGRID_T, "MARGINE_DOWN", ROW_NO)
            DataBase_Control.Grid_Data(MARGINE_UP.Text, CATGRID_T, "MARGINE_UP", ROW_NO)
            DataBase_Control.Grid_Data(MARGINE_LR.Text, CATGRID_T, "MARGINE_LR", ROW_NO)
            DataBase_Control.Grid_Data(MARGINE_LRLEFT.Text, CATGRID_T, "MARGINE_LRLEFT", ROW_NO)
            DataBase_Control.Grid_Data(MARGINE_LRRIGHT.Text, CATGRID_T, "MARGINE_LRRIGHT", ROW_NO)
            ' Runs only after every field is loaded, so the performance table and the curve table
            ' opened next both see the catalog number just placed in TB_CAT_NO.
            VIEW_성능표_DISPLAY()
            ' Receives DB_CURVE, which the selection handler clears before calling this method,
            ' together with the freshly loaded catalog number.
            _FAN__DataBase_Read.DBA_OPEN_TABLE(DB_CURVE, TB_CAT_NO.Text, True)
        End If
    End Sub


    Private Sub CATGRID_T_SelectionChanged(sender As Object, e As System.EventArgs) Handles CATGRID_T.SelectionChanged
        ' Under Mono the grid also raises this while the closing form disposes it.
        If Disposing Then Exit Sub
        ' FORM_LOADING stays False while CATALOG_DISP fills the controls and is set True right
        ' after, so anything that reads the flag during the load sees False.
        FORM_LOADING = False
        ' Cleared before each load, so DBA_OPEN_TABLE is handed an empty DB_CURVE rather than the
        ' one left from the previous row.
        DB_CURVE = Nothing
        CATALOG_DISP()
        FORM_LOADING = True
        GRAPH_PT_DISP.Text = ""
        ' FORM_LOADING was set True just above, so the choice here rests on CB_AUTO_GRAPH alone:
        ' checked redraws the graph, unchecked paints a blank white image.
        If CB_AUTO_GRAPH.Checked And FORM_LOADING Then
            DrawGraph_GRAPH()
        Else
            ' The blank bitmap is sized to the picture box, so the white fill covers the whole
            ' visible area.
            Dim MY_BITMAP As New Bitmap(pbGraph_VIEW.Width, pbGraph_VIEW.Height)
            Dim MY_COLOR As System.Drawing.Color = System.Drawing.Color.White
            Dim My_Draw As Graphics = Graphics.FromImage(MY_BITMAP)
            MY_BITMAP.SetResolution(pbGraph_VIEW.Height, pbGraph_VIEW.Width)
            My_Draw.Clear(MY_COLOR)
            My_Draw.Dispose()
            ' The old background is kept, replaced and only then disposed, so the box never holds
            ' a disposed image during the swap. When no image was set yet it is Nothing and is
            ' skipped.
            Dim OLD_IMAGE As Image = pbGraph_VIEW.BackgroundImage
            pbGraph_VIEW.BackgroundImage = MY_BITMAP
            If OLD_IMAGE IsNot Nothing Then OLD_IMAGE.Dispose()
            pbGraph_VIEW.Refresh()
        End If
    End Sub

    Private Sub BT_INSERT_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SAVE_INSERT.Click
        ' Asks whether to save the current work as a new record; answering No returns before
        ' anything is saved.
        If MY_MSG_BOX("현재 작업하신 내용을 신규로 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The first argument True selects the insert path; the update button passes False with the
        ' same second flag.
        SAVE_CATALOG_DATA(True, True)
    End Sub

    Private Sub BT_UPDATE_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SAVE_UPDATE.Click
        ' The confirmation names the catalog number currently in TB_CAT_NO, which is the record
        ' the update targets.
        If MY_MSG_BOX("현재 작업하신 내용을 기존 카다로그번호(" & TB_CAT_NO.Text & ")로 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        SAVE_CATALOG_DATA(False, True)
    End Sub

    Private Sub BT_DELETE_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SAVE_DELETE.Click
        ' Any runtime error in the rest of the handler jumps to L0, skipping the remaining
        ' statements, including the second delete, the list reload and the history entry.
        On Error GoTo L0
        If MY_MSG_BOX("현재 작업하신 내용을 기존 카다로그번호(" & TB_CAT_NO.Text & ")로 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim SQLCOM1 As OleDbCommand
        Dim SQLST As String
        ' Val turns the box text into a number before it is quoted, so "007" becomes '7' and "12A"
        ' becomes '12'. Chart rows are deleted first, then the catalog row itself.
        SQLST = "DELETE FROM " & TABLE_AMCA_CATALOG_CHART_T & " WHERE CAT_NO = '" & Val(TB_CAT_NO.Text) & "'"
        ' Each command takes its connection from DataBase_Control.SQL_CON(), and both deletes run
        ' as separate statements.
        SQLCOM1 = New OleDbCommand(SQLST, DataBase_Control.SQL_CON())
        SQLCOM1.ExecuteNonQuery()

        SQLST = "DELETE FROM " & TABLE_AMCA_CATALOG_T & " WHERE CAT_NO = '" & Val(TB_CAT_NO.Text) & "'"
        SQLCOM1 = New OleDbCommand(SQLST, DataBase_Control.SQL_CON())
        SQLCOM1.ExecuteNonQuery()

        ' Reloads the record list with an empty argument, then logs the delete in the user history
        ' under the catalog-creation action.
        DATA_DISP("")
        USER_LOGIN_HST("암카타입 카다로그생성", "삭제")
L0:
        ' On success Err.Number is 0 and execution falls through silently; after an error a box
        ' shows the error number and its description.
        If Err.Number <> 0 Then MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

End Class
