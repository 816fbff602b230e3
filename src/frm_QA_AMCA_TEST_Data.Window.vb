' Shows AMCA test records: a master grid lists tests, and the current master row fills a set of
' text boxes and loads its performance and sound point grids, after which the graph is redrawn. On
' load, PrePareScreen must run first, because it builds the spline pens and finds the text boxes
' that DISP_AMCA_TEST_MASTER_T later fills; the master list is then loaded and its current row
' displayed. tbBOX_NAME, tbBOX_ and tbBOX_DEFAULT are parallel arrays sharing one index per field.
' Every load reuses the shared SQL, d_Adapter and commandbuilder fields, so each query replaces
' the previous adapter.
Partial Public Class frm_QA_AMCA_TEST_Data
    Inherits System.Windows.Forms.Form

    Sub PrePareScreen()
        ' Nine splines are built, each drawn on pbGraph with its own pen; indices 5 and 8 are
        ' created but not added to any curve list here.
        _BezierSpline(0) = New Mod_Spline
        _BezierSpline(0).Control(pbGraph).Pen(Pens.Red)
        _BezierSpline(1) = New Mod_Spline
        _BezierSpline(1).Control(pbGraph).Pen(Pens.YellowGreen)
        _BezierSpline(2) = New Mod_Spline
        _BezierSpline(2).Control(pbGraph).Pen(Pens.Black)
        _BezierSpline(3) = New Mod_Spline
        _BezierSpline(3).Control(pbGraph).Pen(Pens.Blue)
        _BezierSpline(4) = New Mod_Spline
        _BezierSpline(4).Control(pbGraph).Pen(Pens.White)
        _BezierSpline(5) = New Mod_Spline
        _BezierSpline(5).Control(pbGraph).Pen(Pens.Cyan)
        _BezierSpline(6) = New Mod_Spline
        _BezierSpline(6).Control(pbGraph).Pen(Pens.Yellow)
        _BezierSpline(7) = New Mod_Spline
        _BezierSpline(7).Control(pbGraph).Pen(Pens.Red)

        _BezierSpline(8) = New Mod_Spline
        _BezierSpline(8).Control(pbGraph).Pen(Pens.Green)

        ' Each curve list receives one spline, which pairs a plotted quantity with the colour it
        ' is drawn in.
        CURVE_정압.Add(_BezierSpline(0))     '정압
        CURVE_전압.Add(_BezierSpline(1))     '전압
        CURVE_축동력.Add(_BezierSpline(2))   '축동력
        CURVE_정압효율.Add(_BezierSpline(3))
        CURVE_전압효율.Add(_BezierSpline(4))
        CURVE_SEARCH.Add(_BezierSpline(6))
        CURVE_효율.Add(_BezierSpline(7))
        _Pointer.Control(pbGraph).CreatePen(Color.Blue, 2)

        Dim i As Integer
        ' Text boxes are matched by name: a control named "TB" plus tbBOX_NAME(i) inside a group
        ' box lands in tbBOX_(i), and its design-time text is kept as the value shown when the
        ' database field is null. Only direct children of group boxes are searched, so a box
        ' nested deeper stays Nothing and is skipped by the display code.
        For Each ctrl As Control In SplitContainer2.Panel1.Controls
            If ctrl.Name.Contains("GroupBox") Then
                For Each subctrl As Control In ctrl.Controls
                    For i = 0 To tbBOX_NAME.GetUpperBound(0)
                        If subctrl.Name = "TB" & tbBOX_NAME(i) Then
                            tbBOX_(i) = subctrl
                            tbBOX_DEFAULT(i) = tbBOX_(i).Text
                            Exit For
                        End If
                    Next
                Next
            End If
        Next

        ' Same search over the second panel; both panels write into the same arrays, so a name
        ' found in both keeps the one found here.
        For Each ctrl As Control In SplitContainer5.Panel1.Controls
            If ctrl.Name.Contains("GroupBox") Then
                For Each subctrl As Control In ctrl.Controls
                    For i = 0 To tbBOX_NAME.GetUpperBound(0)
                        If subctrl.Name = "TB" & tbBOX_NAME(i) Then
                            tbBOX_(i) = subctrl
                            tbBOX_DEFAULT(i) = tbBOX_(i).Text
                            Exit For
                        End If
                    Next
                Next
            End If
        Next
        ' The point grids start bound to rows with AMCA_NO '9999', using the same columns as the
        ' per-test queries, so the grids have their columns before any test is chosen.
        SQL = "SELECT [NO], [Pt], [Pv], [Ps], [Q], [H], [Kp], [etat], [etas]  FROM  " + TABLE_AMCA_TEST_PERFORMANCE_T + " where AMCA_NO = '9999' order by NO"
        d_Adapter = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        CURVE_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The new row is switched off before the tables are cleared and refilled, and is restored
        ' only after both grids are bound.
        NEW_ROW_OFF(True)
        CURVE_table.Clear()
        d_Adapter.Fill(CURVE_table)
        AMCA_TEST_PERFORMANCE_T.DataSource = CURVE_table


        SQL = "SELECT [NO], [63], [125], [250], [500], [1K], [2K], [4K], [8K], [풍량], [정압], [LWA]  FROM  " + TABLE_AMCA_TEST_SOUND_T + " where AMCA_NO = '9999' order by NO"
        d_Adapter = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        소음_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        소음_table.Clear()
        d_Adapter.Fill(소음_table)
        AMCA_TEST_SOUND_T.DataSource = 소음_table
        NEW_ROW_OFF(False)
    End Sub

    Public Sub DISP_AMCA_TEST_MASTER_T()
        On Error GoTo PROC_ERR
        ' There is nothing to show without a selected master row.
        If AMCA_TEST_MASTER_T.RowCount <= 0 Or _
   AMCA_TEST_MASTER_T.CurrentRow Is Nothing Then Exit Sub

        Dim i As Integer

        For i = 0 To tbBOX_NAME.GetUpperBound(0)
            ' Fields whose text box was not found in PrePareScreen are skipped.
            If tbBOX_(i) Is Nothing Then GoTo GO_NEXT_STEP
            ' A null field shows the text the box had at design time; otherwise the cell value is
            ' copied into the box. A tbBOX_NAME entry with no matching grid column raises an error
            ' here, which jumps to PROC_ERR and skips the rest of the method, including the point
            ' reload.
            If TypeOf AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value Is DBNull Then
                tbBOX_(i).Text = tbBOX_DEFAULT(i)
            ElseIf TypeOf AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value Is DBNull Then
                tbBOX_(i).Text = tbBOX_DEFAULT(i)

            Else
                tbBOX_(i).Text = AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value
            End If
GO_NEXT_STEP:
        Next

        암카단위기준.Text = AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns(Trim("암카단위기준")).Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value
        ' The point tables are reloaded for the current AMCA_NO, passed as a string through the
        ' positional ? parameter that OleDb uses.
        SQL = "SELECT [NO], [Pt], [Pv], [Ps], [Q], [H], [Kp], [etat], [etas]  FROM  " & TABLE_AMCA_TEST_PERFORMANCE_T & " where AMCA_NO = ? order by NO"

        d_Adapter = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        CType(d_Adapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", Convert.ToString(AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns("AMCA_NO").Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value))
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        CURVE_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        NEW_ROW_OFF(True)
        CURVE_table.Clear()
        d_Adapter.Fill(CURVE_table)
        AMCA_TEST_PERFORMANCE_T.DataSource = CURVE_table


        SQL = "SELECT [NO], [63], [125], [250], [500], [1K], [2K], [4K], [8K], [풍량], [정압], [LWA]  FROM  " & TABLE_AMCA_TEST_SOUND_T & " where AMCA_NO = ? order by NO"
        d_Adapter = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        CType(d_Adapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", Convert.ToString(AMCA_TEST_MASTER_T(AMCA_TEST_MASTER_T.Columns("AMCA_NO").Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value))
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        소음_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        소음_table.Clear()
        d_Adapter.Fill(소음_table)
        AMCA_TEST_SOUND_T.DataSource = 소음_table
        NEW_ROW_OFF(False)
        ' The graph tooltip is cleared and every curve is redrawn from the newly filled tables.
        ToolTip1.SetToolTip(pbGraph, "")
        DrawGraph_ALL(False)
' This label is reached on success too; Err.Number is then 0 and no message appears.
PROC_ERR:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Under Mono a grid showing the new row miscounts the rows its table gains or loses while
    ''' bound, and its AllCells sizing fails the binding, so the point tables change with it off.
    ''' </summary>
    Private Sub NEW_ROW_OFF(ByVal OFF As Boolean)
        AMCA_TEST_PERFORMANCE_T.AllowUserToAddRows = Not OFF
        AMCA_TEST_SOUND_T.AllowUserToAddRows = Not OFF
    End Sub

    Private Sub frm_AncaOrgData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The date as yyyyMMdd is the prefix GET_CAT_MAX uses for new test numbers. The calls
        ' below must keep this order: text boxes found, master rows loaded, then the current row
        ' shown.
        NOW_DATE = Date.Now.ToString("yyyyMMdd")
        PrePareScreen()
        AMCA_TEST_MASTER_T_DISP()
        DISP_AMCA_TEST_MASTER_T()
    End Sub

    Private Sub AMCA_TEST_MASTER_T_DISP()
        On Error GoTo PROC_ERR
        ' All master rows are loaded with the highest AMCA_NO first, so the newest test is the
        ' first row.
        SQL = "SELECT *  FROM  " & TABLE_AMCA_TEST_MASTER_T & " order by AMCA_NO DESC"
        d_Adapter = New OleDb.OleDbDataAdapter(SQL, SQL_CON())
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        d_Adapter.Fill(Master_table)
        AMCA_TEST_MASTER_T.DataSource = Master_table

PROC_ERR:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub btADD_Click(sender As System.Object, e As System.EventArgs) Handles btADD.Click
        Call DATA_SAVE(True)
    End Sub

    Sub GET_CAT_MAX()
        On Error GoTo PROC_ERR
        Dim reader As OleDb.OleDbDataReader
        ' Finds the highest number for today: AMCA_NO values starting with NOW_DATE, in descending
        ' order, so the first row read is the largest.
        Dim cmd As New OleDb.OleDbCommand("SELECT AMCA_NO  FROM  " + TABLE_AMCA_TEST_MASTER_T + " where AMCA_NO LIKE ? order by AMCA_NO DESC", SQL_CON())
        cmd.Parameters.AddWithValue("?", NOW_DATE & "%")
        reader = cmd.ExecuteReader
        If reader.Read() Then
            ' The next number is that value plus one, so a top match ending in 03 gives one ending
            ' in 04; with no match for today, numbering starts at the date followed by 01.
            AMCA_NO = Val(reader.GetValue(0)) + 1
        Else
            AMCA_NO = NOW_DATE + "01"
        End If
        reader.Close()

        ' The new number is shown in its text box.
        TBAMCA_NO.Text = AMCA_NO

PROC_ERR:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
