' Keeps the shared _CURVE_MANAGER_REC array and the LV_CURVE list view in step as a list of
' curves. The two add handlers validate the conversion inputs, append a record with
' ADD__CURVE_MANAGER_REC, fill it from the current row of the standard or test grid plus the text
' boxes, and then call ADD_LV_CURVE. Selecting a list item loads that record's editable values
' into the edit boxes, and the edit handler writes them back. Delete, up and down change the array
' and the list together, because every handler treats a list item index as the array index, shared
' through SelectCurve.
Imports SergeUtils
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a standard curve record from the current row of DataGridViewStd; nothing is appended
    ''' unless the grid has a current row and all three conversion inputs are positive.
    ''' </summary>
    Private Sub BT_STD_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_STD_ADD.Click
        On Error GoTo ER

        If DataGridViewStd.RowCount <= 0 Then Exit Sub
        If DataGridViewStd.CurrentRow Is Nothing Then Exit Sub

        ' Val returns 0 for blank or non-numeric text, so such input is refused the same way as
        ' zero or a negative value.
        If Val(TB_STD_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_STD_RPM_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_STD_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_STD_IMPELLER_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_STD_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_STD_DENSITY.Focus()
            Exit Sub
        End If

        ' The new record must exist before the writes below, since each of them addresses the last
        ' element through GetUpperBound(0).
        Call ADD__CURVE_MANAGER_REC()

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE___.STD
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO = ""

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = CStr(FanDNo(cboFanDetail.SelectedIndex))
        ' Each Grid_Data call reads the named grid column (NO, Model, DIA, X, Y) into the matching
        ' field of the new record.
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel, DataGridViewStd, "NO", -1)
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Model_Size, DataGridViewStd, "Model", -1)
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DIA, DataGridViewStd, "DIA", -1)
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).X, DataGridViewStd, "X", -1)
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Y, DataGridViewStd, "Y", -1)
        ' For the fan types at positions 5 and 6 of FAN_TYPE_STRING, a positive DIA clears X and
        ' Y, so the record keeps only the diameter.
        If cboFan.Text = FAN_TYPE_STRING(5) Or _
            cboFan.Text = FAN_TYPE_STRING(6) Then
            If _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DIA > 0 Then
                _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).X = 0
                _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Y = 0
            End If
        End If

        ' The plain RPM and IMPELLER values are stored beside the validated _EDIT values, so both
        ' sets travel with the record.
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_STD_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_STD_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_STD_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_STD_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_STD_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_STD_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_STD_COLOR.Text

        ' Called only after every field is filled, so whatever ADD_LV_CURVE reads from the new
        ' record is complete.
        Call ADD_LV_CURVE()

        Exit Sub
' Any runtime error after ADD__CURVE_MANAGER_REC leaves the partly filled record in the array, and
' the error number and text are shown in a message box.
ER:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub


    ''' <summary>
    ''' Works the same way as the standard add, but reads from DataGridViewTest and the TB_TEST_
    ''' boxes and marks the record as TEST.
    ''' </summary>
    Private Sub BT_TEST_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_TEST_ADD.Click
        On Error GoTo ER

        If DataGridViewTest.RowCount <= 0 Then Exit Sub
        If DataGridViewTest.CurrentRow Is Nothing Then Exit Sub

        If Val(TB_TEST_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_TEST_RPM_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_TEST_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_TEST_IMPELLER_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_TEST_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_TEST_DENSITY.Focus()
            Exit Sub
        End If

        Call ADD__CURVE_MANAGER_REC()

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE___.TEST
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = ""
        ' A test record takes only TEST_NO from the grid, and its fan type and fan model are
        ' blanked below.
        Call DataBase_Control.Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO, DataGridViewTest, "TEST_NO", -1)

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel = 0

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_TEST_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_TEST_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_TEST_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_TEST_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_TEST_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_TEST_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_TEST_COLOR.Text

        Call ADD_LV_CURVE()

        Exit Sub
ER:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Loads the selected record's editable values into the shared edit boxes and redraws its grid
    ''' through DISP_GRID_CURVE.
    ''' </summary>
    Private Sub LV_CURVE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_CURVE.SelectedIndexChanged
        On Error GoTo ER

        If LV_CURVE.Items.Count <= 0 Then Exit Sub
        If LV_CURVE.SelectedItems.Count > 0 Then
            ' The list index is used straight as the array index, which holds only while add,
            ' delete and move keep both in the same order.
            SelectCurve = LV_CURVE.SelectedItems(0).Index
            ' The numeric fields are assigned to Text through implicit conversion.
            TB_RPM_EDIT.Text = _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT
            TB_IMPELLER_EDIT.Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT
            TB_DENSITY.Text = _CURVE_MANAGER_REC(SelectCurve).DENSITY
            TB_COLOR.Text = _CURVE_MANAGER_REC(SelectCurve).COLOR
            Call DISP_GRID_CURVE(SelectCurve)
        End If

        Exit Sub
ER:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Has no error handler, and the inputs are validated before the selection is checked, so a bad
    ''' value is reported even when nothing is selected.
    ''' </summary>
    Private Sub BT_EDIT_CURVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EDIT_CURVE.Click
        If Val(TB_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_RPM_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_IMPELLER_EDIT.Focus()
            Exit Sub
        End If
        If Val(TB_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_DENSITY.Focus()
            Exit Sub
        End If

        If LV_CURVE.Items.Count <= 0 Then Exit Sub
        If LV_CURVE.SelectedItems.Count > 0 Then
            SelectCurve = LV_CURVE.SelectedItems(0).Index

            ' Only RPM_EDIT, IMPELLER_EDIT, DENSITY and COLOR can be changed here; the
            ' grid-derived fields stay as they were added.
            _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT = Val(TB_RPM_EDIT.Text)
            _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT = Val(TB_IMPELLER_EDIT.Text)
            _CURVE_MANAGER_REC(SelectCurve).DENSITY = Val(TB_DENSITY.Text)
            _CURVE_MANAGER_REC(SelectCurve).COLOR = TB_COLOR.Text

            ' Sub-items 3, 5, 6 and 7 hold these four fields, matching the column layout written
            ' in the move handlers, so only they need refreshing.
            LV_CURVE.SelectedItems(0).SubItems(3).Text = _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT
            LV_CURVE.SelectedItems(0).SubItems(5).Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT
            LV_CURVE.SelectedItems(0).SubItems(6).Text = _CURVE_MANAGER_REC(SelectCurve).DENSITY
            LV_CURVE.SelectedItems(0).SubItems(7).Text = _CURVE_MANAGER_REC(SelectCurve).COLOR
        End If

    End Sub


    ''' <summary>
    ''' Removes the selected curve from the list and from the array after a Yes/No confirmation,
    ''' then selects a neighbouring item.
    ''' </summary>
    Private Sub BT_DELETE_CURVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DELETE_CURVE.Click
        If LV_CURVE.Items.Count <= 0 Then Exit Sub
        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub

        SelectCurve = LV_CURVE.SelectedItems(0).Index
        If MsgBox("선택한 커브를 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The list item and the array element are both removed at the same index, which keeps the
        ' index alignment the other handlers depend on.
        LV_CURVE.SelectedItems(0).Remove()
        DEL__CURVE_MANAGER_REC((SelectCurve))

        If LV_CURVE.Items.Count <= 0 Then Exit Sub

        ' The index is clamped when the last item was deleted: with three items and index 2
        ' deleted, two remain and SelectCurve becomes 1.
        If SelectCurve >= LV_CURVE.Items.Count Then SelectCurve = LV_CURVE.Items.Count - 1
        ' Setting Selected raises SelectedIndexChanged, which reloads the edit boxes for the newly
        ' selected curve.
        LV_CURVE.Items(SelectCurve).Selected = True
    End Sub


    ''' <summary>
    ''' Swaps the selected record with the one above it in both the array and the list, and keeps
    ''' the moved record selected.
    ''' </summary>
    Private Sub BT_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UP.Click
        If LV_CURVE.Items.Count <= 0 Then Exit Sub
        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub

        SelectCurve = LV_CURVE.SelectedItems(0).Index
        ' The first item cannot move up, so index 0 returns without change.
        If SelectCurve = 0 Then Exit Sub

        Dim TEMP__CURVE_MANAGER_RECORD As _CURVE_MANAGER_RECORD

        ' The selected record is held in the temporary before its slot is overwritten, so both
        ' records survive the swap.
        TEMP__CURVE_MANAGER_RECORD = _CURVE_MANAGER_REC(SelectCurve)

        _CURVE_MANAGER_REC(SelectCurve) = _CURVE_MANAGER_REC(SelectCurve - 1)
        _CURVE_MANAGER_REC(SelectCurve - 1) = TEMP__CURVE_MANAGER_RECORD

        ' Instead of moving ListViewItem objects, all eight sub-item texts of both rows are
        ' rewritten from the swapped records.
        LV_CURVE.Items(SelectCurve).SubItems(0).Text = CURVE_TYPE___NAME(_CURVE_MANAGER_REC(SelectCurve).CURVE_TYPE)
        LV_CURVE.Items(SelectCurve).SubItems(1).Text = _CURVE_MANAGER_REC(SelectCurve).MODEL_NAME
        LV_CURVE.Items(SelectCurve).SubItems(2).Text = _CURVE_MANAGER_REC(SelectCurve).RPM
        LV_CURVE.Items(SelectCurve).SubItems(3).Text = _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT
        LV_CURVE.Items(SelectCurve).SubItems(4).Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER
        LV_CURVE.Items(SelectCurve).SubItems(5).Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT
        LV_CURVE.Items(SelectCurve).SubItems(6).Text = _CURVE_MANAGER_REC(SelectCurve).DENSITY
        LV_CURVE.Items(SelectCurve).SubItems(7).Text = _CURVE_MANAGER_REC(SelectCurve).COLOR

        LV_CURVE.Items(SelectCurve - 1).SubItems(0).Text = CURVE_TYPE___NAME(TEMP__CURVE_MANAGER_RECORD.CURVE_TYPE)
        LV_CURVE.Items(SelectCurve - 1).SubItems(1).Text = TEMP__CURVE_MANAGER_RECORD.MODEL_NAME
        LV_CURVE.Items(SelectCurve - 1).SubItems(2).Text = TEMP__CURVE_MANAGER_RECORD.RPM
        LV_CURVE.Items(SelectCurve - 1).SubItems(3).Text = TEMP__CURVE_MANAGER_RECORD.RPM_EDIT
        LV_CURVE.Items(SelectCurve - 1).SubItems(4).Text = TEMP__CURVE_MANAGER_RECORD.IMPELLER
        LV_CURVE.Items(SelectCurve - 1).SubItems(5).Text = TEMP__CURVE_MANAGER_RECORD.IMPELLER_EDIT
        LV_CURVE.Items(SelectCurve - 1).SubItems(6).Text = TEMP__CURVE_MANAGER_RECORD.DENSITY
        LV_CURVE.Items(SelectCurve - 1).SubItems(7).Text = TEMP__CURVE_MANAGER_RECORD.COLOR

        ' The selection follows the moved record: if index 2 was selected, records 2 and 1 swap
        ' and item 1 is selected.
        SelectCurve = SelectCurve - 1
        LV_CURVE.Items(SelectCurve).Selected = True

    End Sub

    ''' <summary>
    ''' Mirrors the move-up handler, swapping the selected record with the one below it.
    ''' </summary>
    Private Sub BT_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DOWN.Click
        If LV_CURVE.Items.Count <= 0 Then Exit Sub
        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub

        SelectCurve = LV_CURVE.SelectedItems(0).Index
        ' The last item cannot move down: with four items, index 3 is not less than 3, so the
        ' handler returns.
        If SelectCurve >= LV_CURVE.Items.Count - 1 Then Exit Sub

        Dim TEMP__CURVE_MANAGER_RECORD As _CURVE_MANAGER_RECORD

        ' The record below is held in the temporary this time, and the selected record is then
        ' copied down into its slot.
        TEMP__CURVE_MANAGER_RECORD = _CURVE_MANAGER_REC(SelectCurve + 1)

        _CURVE_MANAGER_REC(SelectCurve + 1) = _CURVE_MANAGER_REC(SelectCurve)
        _CURVE_MANAGER_REC(SelectCurve) = TEMP__CURVE_MANAGER_RECORD


        ' Row SelectCurve + 1 now shows the selected record, and row SelectCurve shows the one
        ' from the temporary.
        LV_CURVE.Items(SelectCurve + 1).SubItems(0).Text = CURVE_TYPE___NAME(_CURVE_MANAGER_REC(SelectCurve + 1).CURVE_TYPE)
        LV_CURVE.Items(SelectCurve + 1).SubItems(1).Text = _CURVE_MANAGER_REC(SelectCurve + 1).MODEL_NAME
        LV_CURVE.Items(SelectCurve + 1).SubItems(2).Text = _CURVE_MANAGER_REC(SelectCurve + 1).RPM
        LV_CURVE.Items(SelectCurve + 1).SubItems(3).Text = _CURVE_MANAGER_REC(SelectCurve + 1).RPM_EDIT
        LV_CURVE.Items(SelectCurve + 1).SubItems(4).Text = _CURVE_MANAGER_REC(SelectCurve + 1).IMPELLER
        LV_CURVE.Items(SelectCurve + 1).SubItems(5).Text = _CURVE_MANAGER_REC(SelectCurve + 1).IMPELLER_EDIT
        LV_CURVE.Items(SelectCurve + 1).SubItems(6).Text = _CURVE_MANAGER_REC(SelectCurve + 1).DENSITY
        LV_CURVE.Items(SelectCurve + 1).SubItems(7).Text = _CURVE_MANAGER_REC(SelectCurve + 1).COLOR

        LV_CURVE.Items(SelectCurve).SubItems(0).Text = CURVE_TYPE___NAME(TEMP__CURVE_MANAGER_RECORD.CURVE_TYPE)
        LV_CURVE.Items(SelectCurve).SubItems(1).Text = TEMP__CURVE_MANAGER_RECORD.MODEL_NAME
        LV_CURVE.Items(SelectCurve).SubItems(2).Text = TEMP__CURVE_MANAGER_RECORD.RPM
        LV_CURVE.Items(SelectCurve).SubItems(3).Text = TEMP__CURVE_MANAGER_RECORD.RPM_EDIT
        LV_CURVE.Items(SelectCurve).SubItems(4).Text = TEMP__CURVE_MANAGER_RECORD.IMPELLER
        LV_CURVE.Items(SelectCurve).SubItems(5).Text = TEMP__CURVE_MANAGER_RECORD.IMPELLER_EDIT
        LV_CURVE.Items(SelectCurve).SubItems(6).Text = TEMP__CURVE_MANAGER_RECORD.DENSITY
        LV_CURVE.Items(SelectCurve).SubItems(7).Text = TEMP__CURVE_MANAGER_RECORD.COLOR

        ' The selection moves down by one so that it stays on the moved record.
        SelectCurve = SelectCurve + 1
        LV_CURVE.Items(SelectCurve).Selected = True
    End Sub

End Class
