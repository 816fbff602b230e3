''' <summary>
''' Generates fan performance curves in bulk by scaling one reference curve with fan laws. The fan
''' combo selects a type, which loads its size/angle definitions into DataGridView and lists their
''' sizes in cboFanNo. Picking a size loads that row's stored curve into DataGridViewORG as the
''' reference. The create action then rewrites the curve and CMM range for every selected row of
''' DataGridView from that reference, and DataGridViewDEST shows the stored curve of the current
''' row. Index 0 of the two-element arrays holds reference-row values and index 1 holds the target
''' row being written.
''' </summary>
Public Class frm_Fan_Curve_Manager_Batch
    Dim loadINIT As Boolean = False
    Dim NOW_FAN_TYPE_NO As Integer
    Dim FAN_SIZE As Double
    Dim FAN_ANGLE As Double
    Public FAN_TYPE_NO() As Integer
    Dim START_CMM(1) As Double, END_CMM(1) As Double
    Dim _FAN_SIZE(1) As Double
    Dim _FAN_ANGLE(1) As Double
    Dim _RPM_SET(1) As Double
    Dim _WING_DIA(1) As Double

    Private Sub frm_DB_표준커브일괄생성_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMBO_INIT()
    End Sub
    Public Sub COMBO_INIT()
        Dim FAN_DEFINE_NO As Integer = -1
        Dim TEMP_STR_1 As String = ""
        Call cboFan.Items.Clear()

        ' Only a change from the previous record's FAN_DEFINE_NO adds an entry, so records are
        ' expected grouped by that number. For example, define numbers 3,3,5 give two combo items
        ' and FAN_TYPE_NO {3,5}. Starting from -1 makes the first record always count unless its
        ' own number is -1.
        For い As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If _FAN_INFO_REC(い).FAN_DEFINE_NO <> FAN_DEFINE_NO Then
                FAN_DEFINE_NO = _FAN_INFO_REC(い).FAN_DEFINE_NO
                Call cboFan.Items.Add(_FAN_INFO_REC(い).FanName & "-" & _FAN_INFO_REC(い).FanDName)
                If TEMP_STR_1 <> "" Then TEMP_STR_1 = TEMP_STR_1 & ","
                TEMP_STR_1 = TEMP_STR_1 & FAN_DEFINE_NO
            End If
        Next

        ' Joining with commas and splitting again leaves FAN_TYPE_NO parallel to cboFan items.
        ' With no records, the split yields one empty element, so FAN_TYPE_NO gets a single 0.
        Dim TEMP() As String = TEMP_STR_1.Split(",")
        ReDim FAN_TYPE_NO(TEMP.GetUpperBound(0))

        For い As Integer = 0 To TEMP.GetUpperBound(0)
            FAN_TYPE_NO(い) = Val(TEMP(い))
        Next

        ' FAN_TYPE_NO must be filled before this line, because the selection change runs
        ' FAN_DATA_DISPLAY, which indexes it with cboFan.SelectedIndex.
        cboFan.SelectedIndex = 0

    End Sub

    Private Sub cboFanDetail_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFan.SelectedIndexChanged
        ' The create button stays disabled unless FAN_SIZE_DATA_DISPLAY finds at least one
        ' definition row.
        BT_CURVE_MAKE.Enabled = False
        Call FAN_DATA_DISPLAY()
        Call FAN_SIZE_DATA_DISPLAY()
    End Sub
    Public Sub FAN_SIZE_DATA_DISPLAY()
        Call cboFanNo.Items.Clear()
        Dim FAN_SIZE As Double

        ' One entry per grid row in ORDER BY FAN_SIZE, FAN_ANGLE order, so a size with several
        ' angles appears more than once. Setting index 0 below loads the reference curve through
        ' cboFanNo_SelectedIndexChanged.
        For い As Integer = 0 To Me.DataGridView.RowCount - 1
            Call Grid_Data(Me.DataGridView, FAN_SIZE, "FAN_SIZE", い)
            Call cboFanNo.Items.Add(FAN_SIZE)
        Next
        If Me.DataGridView.RowCount > 0 Then
            Me.cboFanNo.SelectedIndex = 0
            Me.BT_CURVE_MAKE.Enabled = True
        End If
    End Sub

    Public Sub FAN_DATA_DISPLAY()
        ' The combo index maps to the type number through the parallel FAN_TYPE_NO array, and
        ' later queries and writes reuse NOW_FAN_TYPE_NO.
        NOW_FAN_TYPE_NO = FAN_TYPE_NO(cboFan.SelectedIndex)
        Dim SQL_COMMAND As String

        SQL_COMMAND = "SELECT * FROM " & TABLE_FAN_DATA_DEFINE_T & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & "  ORDER BY FAN_SIZE, FAN_ANGLE"

        Dim ADAPTER = New OleDb.OleDbDataAdapter(SQL_COMMAND, SQL_CON())
        Dim DATA_TABLE As New DataTable

        DATA_TABLE = New DataTable
        DATA_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        Call DATA_TABLE.Clear()
        Call ADAPTER.Fill(DATA_TABLE)
        Me.DataGridView.DataSource = DATA_TABLE


    End Sub
    Private Sub BT_CURVE_MAKE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CURVE_MAKE.Click, 표준특성작성ToolStripMenuItem.Click


        Dim i As Integer, j As Integer
        Dim ROW_NUM As Integer = -1
        Dim SQL As String
        Dim INSERT_CMM As OleDb.OleDbCommand

        On Error GoTo ERROR_I

        ' The reference is the first row whose FAN_SIZE equals the cboFanNo text. Because rows are
        ' sorted by angle within a size, this is the lowest angle of that size.
        For j = 0 To Me.DataGridView.RowCount - 1

            Call Grid_Data(Me.DataGridView, _FAN_SIZE(0), "FAN_SIZE", j)

            If _FAN_SIZE(0) = Val(cboFanNo.Text) Then
                ROW_NUM = j
                Exit For
            End If
        Next

        If ROW_NUM = -1 Then
            MsgBox("원하시는 팬 호수를 선택하세요.")
            Exit Sub
        End If

        If Me.DataGridView.SelectedRows Is Nothing Then
            MsgBox("원하시는 팬 호수를 선택하세요.")
            Exit Sub
        End If
        If Me.CB_RPM.Checked = False And Me.CB_WING.Checked = False Then
            MsgBox("일괄생성하기위해서는 RPM, 날개경을 선택하셔야 합니다.")
            Exit Sub
        End If
        If MsgBox("선택하신 송풍기의 특성을 일괄 생성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Call USER_LOGIN_HST("특성데이타 일괄생성", "표준특성작성")

        ' Reference RPM, blade diameter and CMM range go into index 0 and stay fixed for every
        ' target row.
        Call Grid_Data(Me.DataGridView, _RPM_SET(0), "SEARCHRPM", ROW_NUM)
        Call Grid_Data(Me.DataGridView, _WING_DIA(0), "WING_DIA", ROW_NUM)

        Call Grid_Data(Me.DataGridView, START_CMM(0), "START_CMM", ROW_NUM)
        Call Grid_Data(Me.DataGridView, END_CMM(0), "END_CMM", ROW_NUM)

        ' For each selected row, its stored curve is deleted and rebuilt point by point from
        ' DataGridViewORG. That grid must already hold the reference curve, so picking a size must
        ' come first. If the reference row is itself selected, the in-memory table still has the
        ' points, and the gains of 1 copy the curve back.
        For i = 0 To Me.DataGridView.SelectedRows.Count - 1

            j = Me.DataGridView.SelectedRows(i).Index

            Call Grid_Data(Me.DataGridView, _FAN_SIZE(1), "FAN_SIZE", j)
            Call Grid_Data(Me.DataGridView, _FAN_ANGLE(1), "FAN_ANGLE", j)
            Call Grid_Data(Me.DataGridView, _RPM_SET(1), "SEARCHRPM", j)
            Call Grid_Data(Me.DataGridView, _WING_DIA(1), "WING_DIA", j)

            SQL = "DELETE FROM " & TABLE_FAN_PER_CURVE_T & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND FAN_SIZE = " & _FAN_SIZE(1) & " AND FAN_ANGLE = " & _FAN_ANGLE(1)
            INSERT_CMM = New OleDb.OleDbCommand(SQL, SQL_CON())
            Call INSERT_CMM.ExecuteNonQuery()

            Dim CMM As Double, MMAQ As Double, BKW As Double

            Dim GAIN_CMM As Double, GAIN_MMAQ As Double, GAIN_BKW As Double

            ' The check at the top guarantees at least one box, so one branch always sets the
            ' gains.
            If CB_RPM.Checked = True And CB_WING.Checked = True Then
                ' Both checked: the fan laws, the RPM ratio raised to 1, 2 and 3 and the diameter
                ' ratio to 3, 2 and 5. For example, RPM 1200 to 1800 and diameter 500 to 1000 give
                ' gains of 1.5×8 = 12, 2.25×4 = 9 and 3.375×32 = 108.
                GAIN_CMM = _RPM_SET(1) / _RPM_SET(0) * (_WING_DIA(1) / _WING_DIA(0)) ^ 3
                GAIN_MMAQ = (_RPM_SET(1) / _RPM_SET(0)) ^ 2 * (_WING_DIA(1) / _WING_DIA(0)) ^ 2
                GAIN_BKW = (_RPM_SET(1) / _RPM_SET(0)) ^ 3 * (_WING_DIA(1) / _WING_DIA(0)) ^ 5
            ElseIf CB_RPM.Checked = True Then
                GAIN_CMM = _RPM_SET(1) / _RPM_SET(0)
                GAIN_MMAQ = (_RPM_SET(1) / _RPM_SET(0)) ^ 2
                GAIN_BKW = (_RPM_SET(1) / _RPM_SET(0)) ^ 3
            ElseIf CB_WING.Checked = True Then
                GAIN_CMM = (_WING_DIA(1) / _WING_DIA(0)) ^ 3
                GAIN_MMAQ = (_WING_DIA(1) / _WING_DIA(0)) ^ 2
                GAIN_BKW = (_WING_DIA(1) / _WING_DIA(0)) ^ 5
            End If

            For い As Integer = 0 To Me.DataGridViewORG.RowCount - 1

                Call Grid_Data(Me.DataGridViewORG, CMM, "CMM", い)
                Call Grid_Data(Me.DataGridViewORG, MMAQ, "MMAQ", い)
                Call Grid_Data(Me.DataGridViewORG, BKW, "BKW", い)

                ' Each reference point is scaled by its own gain and rounded to 3 decimals.
                CMM = MY_ROUND(CMM * GAIN_CMM, 3)
                MMAQ = MY_ROUND(MMAQ * GAIN_MMAQ, 3)
                BKW = MY_ROUND(BKW * GAIN_BKW, 3)

                SQL = "INSERT INTO " & TABLE_FAN_PER_CURVE_T & " (FAN_TYPE_NO,FAN_SIZE,FAN_ANGLE,CMM,MMAQ,BKW) VALUES ( " & NOW_FAN_TYPE_NO & ", " & _FAN_SIZE(1) & ", " & _FAN_ANGLE(1) & ",  "
                SQL = SQL & " " & CMM & ", " & MMAQ & ", " & BKW & ")"
                INSERT_CMM = New OleDb.OleDbCommand(SQL, SQL_CON())
                Call INSERT_CMM.ExecuteNonQuery()
            Next
            ' ★★★★★ FAN_DATA 의 START_CMM, END_CMM  바뀐 CMM 값에 따라 수정 ★★★★★ 

            START_CMM(1) = MY_ROUND_UP(START_CMM(0) * GAIN_CMM, 0)
            END_CMM(1) = MY_ROUND_DOWN(END_CMM(0) * GAIN_CMM, 0)

            ' The CMM range is scaled by GAIN_CMM before rounding to whole numbers. For example,
            ' 100 and 200 with a gain of 1.5 become 150 and 300.
            SQL = "UPDATE " & TABLE_FAN_DATA_DEFINE_T & "  SET " & _
                  " START_CMM = " & START_CMM(1) & ", END_CMM = " & END_CMM(1) & _
                  " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & " AND FAN_SIZE = " & _FAN_SIZE(1) & " AND FAN_ANGLE = " & _FAN_ANGLE(1)

            INSERT_CMM = New OleDb.OleDbCommand(SQL, SQL_CON())
            Call INSERT_CMM.ExecuteNonQuery()
        Next
        ' This refreshes DataGridViewDEST with the current row's new curve, and FAN_DATA_DISPLAY
        ' reloads the definitions with their updated CMM ranges.
        Call CURVE_DISP_DATA(False)
        MsgBox("송풍기 특성 일괄생성을 완료하였습니다.")
        Call FAN_DATA_DISPLAY()
' Success also falls through here, with Err.Number at 0 so no message appears. A failure jumps
' here and skips the remaining rows. Rows written before it stay changed.
ERROR_I:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            Call MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]", , "표준특성작성")
        End If

    End Sub


    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        Call CURVE_DISP_DATA(False)
    End Sub
    Public Sub CURVE_DISP_DATA(Optional ByVal ORG As Boolean = True)
        If Me.DataGridView.CurrentRow Is Nothing Then Exit Sub

        Dim SQL As String
        Dim DA As Data.Common.DbDataAdapter
        Dim DT As DataTable
        Dim ROW_NUM As Integer = Me.DataGridView.CurrentRow.Index
        Dim TARGET_GRID As DataGridView

        ' True loads the reference row (matched to cboFanNo the same way as the create action)
        ' into DataGridViewORG. False loads the current row into DataGridViewDEST. If no row
        ' matches, ROW_NUM keeps the current row index.
        If ORG = True Then
            For い As Integer = 0 To Me.DataGridView.RowCount - 1

                Call Grid_Data(Me.DataGridView, _FAN_SIZE(0), "FAN_SIZE", い)

                If _FAN_SIZE(0) = Val(cboFanNo.Text) Then
                    ROW_NUM = い
                    Exit For
                End If
            Next
            TARGET_GRID = Me.DataGridViewORG
        Else
            ROW_NUM = Me.DataGridView.CurrentRow.Index
            TARGET_GRID = Me.DataGridViewDEST
        End If

        ' These reads overwrite the shared index 0 size and angle fields.
        Call Grid_Data(Me.DataGridView, _FAN_SIZE(0), "FAN_SIZE", ROW_NUM)
        Call Grid_Data(Me.DataGridView, _FAN_ANGLE(0), "FAN_ANGLE", ROW_NUM)

        SQL = " SELECT CMM,MMAQ,BKW  FROM " & TABLE_FAN_PER_CURVE_T & " WHERE FAN_TYPE_NO = " & NOW_FAN_TYPE_NO & _
        "AND  FAN_SIZE = " & _FAN_SIZE(0) & " AND FAN_ANGLE = " & _FAN_ANGLE(0)

        Dim DataTable_ = New DataTable
        DA = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        DT = New DataTable
        DT.Locale = System.Globalization.CultureInfo.InvariantCulture
        DT.Clear()
        DA.Fill(DT)
        TARGET_GRID.DataSource = DT
    End Sub

    ''' <summary>
    ''' A new size selection replaces the reference curve that the create action scales.
    ''' </summary>
    Private Sub cboFanNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFanNo.SelectedIndexChanged
        Call CURVE_DISP_DATA(True)
    End Sub
End Class
