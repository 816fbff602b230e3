' Saves a fan test record to an OleDb database and derives catalog tables from it. The record is a
' master row plus the rows of the performance and sound grids. DATA_SAVE builds an INSERT or
' UPDATE from the parallel tbBOX_NAME and tbBOX_ arrays, then deletes and re-inserts the child
' rows inside one transaction. After the commit it calls INSEART_CATALOG_CURVE and
' INSEART_CATALOG_SEARCH, which compute X, Z, KP, ETAT and ETAS per point. The search pass reads
' total pressure and shaft power back off the drawn curves, which 커브생성 and UpdateAll build from
' data points mapped to pbGraph screen coordinates.
Imports SergeUtils
Partial Public Class frm_QA_AMCA_TEST_Data
    Inherits System.Windows.Forms.Form

#Region "버 튼 클 릭 이 벤 트"
    ''' <summary>
    ''' The master row, performance rows and sound rows are written by separate commands in one
    ''' transaction. An error jumps to ERROR_, and the statements that already ran are rolled back.
    ''' </summary>
    Public Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        ' On success, execution falls through into ERROR_ with Err.Number at zero, so the handler
        ' shows a message only after a real error.
        On Error GoTo ERROR_
        ' This runs before any write. INSEART_CATALOG_SEARCH, called after the commit, samples
        ' CURVE_전압 and CURVE_축동력 in whatever state they are left here.
        Call DrawGraph_ALL(False)
        Dim i%, qrySQL$, R%, STR_$
        ' Starting at Nothing lets the handler tell whether a transaction was opened and is still
        ' open.
        Dim TRAN_ As OleDb.OleDbTransaction = Nothing
        ' OleDb binds ? placeholders by position, so the order of this list must match the order
        ' of the placeholders in SQL.
        Dim PARAM_ As New List(Of String)
        If INSERT_BOOL Then '신규추가등록인 경우
#If EXPORTED = 0 Then
            If Main_Function.MY_MSG_BOX("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub
#End If
            ' AMCA_NO is written below as a literal first VALUES entry, and GET_CAT_MAX is the
            ' only call between here and that use.
            Call GET_CAT_MAX()
            SQL = "INSERT INTO AMCA_TEST_MASTER_T (  "
            ' Builds a column list of every tbBOX_NAME entry followed by 암카단위기준. With an upper
            ' bound of 2 the columns are name0, name1, name2, 암카단위기준 and the values are AMCA_NO,
            ' ?, ?, ?.
            For i = 0 To tbBOX_NAME.GetUpperBound(0)
                SQL = SQL & " [" & tbBOX_NAME(i) & "] "
                If i = tbBOX_NAME.GetUpperBound(0) Then
                    SQL = SQL & ",[암카단위기준] ) VALUES ( "
                Else
                    SQL = SQL & ", "
                End If
            Next
            SQL = SQL & AMCA_NO & ","

            ' Starts at 1 because the index-0 column takes the AMCA_NO literal, not tbBOX_(0).
            For i = 1 To tbBOX_NAME.GetUpperBound(0)
                SQL = SQL + " ?, "
                PARAM_.Add(tbBOX_(i).Text)
            Next
            SQL = SQL + " ? )"
            PARAM_.Add(암카단위기준.Text)
        Else '수정인 경우
#If EXPORTED = 0 Then
            If Main_Function.MY_MSG_BOX("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub
#End If
            ' Takes the key from the selected grid row. With no current row this throws and the
            ' error reaches ERROR_ before any transaction exists.
            AMCA_NO = AMCA_TEST_MASTER_T.Item(AMCA_TEST_MASTER_T.Columns("AMCA_NO").Index, AMCA_TEST_MASTER_T.CurrentRow.Index).Value
            SQL = " UPDATE [AMCA_TEST_MASTER_T] SET "
            For i = 0 To tbBOX_NAME.GetUpperBound(0)
                ' Unlike the insert path, index 0 is also bound from its text box.
                SQL = SQL & " [" & tbBOX_NAME(i) & "] =  ?, "
                PARAM_.Add(tbBOX_(i).Text)
            Next
            SQL = SQL + " [암카단위기준] = ? "
            PARAM_.Add(암카단위기준.Text)
            ' Here AMCA_NO is appended unquoted, while the child-table statements wrap it in
            ' quotes.
            SQL = SQL & " WHERE AMCA_NO  =  " & AMCA_NO
            ' Copies each text box into the current grid row under the column found by the trimmed
            ' name, so the grid shows the edit without a reload.
            For i = 0 To tbBOX_NAME.GetUpperBound(0)
                AMCA_TEST_MASTER_T.Item(AMCA_TEST_MASTER_T.Columns.Item(Trim(tbBOX_NAME(i))).Index, (AMCA_TEST_MASTER_T.CurrentRow.Index)).Value = tbBOX_(i).Text
            Next
        End If
        ' Every command from here to Commit shares TRAN_. BeginTransaction throws if SQL_CON is
        ' not open.
        TRAN_ = SQL_CON.BeginTransaction()
        Dim CMD_ As New OleDb.OleDbCommand(SQL, SQL_CON, TRAN_)
        ' The master statement is the only command in the transaction that uses the accumulated
        ' PARAM_ list as is.
        Call ADD_PARAMS(CMD_, PARAM_)
        CMD_.ExecuteNonQuery()

        ' Child rows are replaced wholesale: a save deletes all performance and sound rows for the
        ' key, then inserts the current grid contents.
        SQL = "DELETE FROM " & TABLE_AMCA_TEST_PERFORMANCE_T & " WHERE AMCA_NO = '" & AMCA_NO & "' "
        CMD_ = New OleDb.OleDbCommand(SQL, SQL_CON, TRAN_)
        CMD_.ExecuteNonQuery()

        SQL = "DELETE FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = '" & AMCA_NO & "' "
        CMD_ = New OleDb.OleDbCommand(SQL, SQL_CON, TRAN_)
        CMD_.ExecuteNonQuery()

        ' The column header comes once from the grid column names with AMCA_NO last, and is reused
        ' for every row. Grid column names must match the table's column names.
        SQL = "INSERT INTO " & TABLE_AMCA_TEST_PERFORMANCE_T & " ( "
        For i = 0 To Me.AMCA_TEST_PERFORMANCE_T.ColumnCount - 1
            SQL = SQL & " [" & Me.AMCA_TEST_PERFORMANCE_T.Columns(i).Name & "], "
            If i = Me.AMCA_TEST_PERFORMANCE_T.ColumnCount - 1 Then SQL = SQL & " AMCA_NO ) VALUES ( "
        Next

        For R = 0 To Me.AMCA_TEST_PERFORMANCE_T.RowCount - 1
            ' Stops at the first row whose first cell is DBNull or Nothing, such as the new-row
            ' placeholder. Rows after it are not saved.
            If TypeOf Me.AMCA_TEST_PERFORMANCE_T.Item(0, R).Value Is DBNull Then Exit For
            If Me.AMCA_TEST_PERFORMANCE_T.Item(0, R).Value Is Nothing Then Exit For
            qrySQL = ""
            PARAM_.Clear()
            For i = 0 To Me.AMCA_TEST_PERFORMANCE_T.ColumnCount - 1
                ' Blank cells in any column are stored as "0".
                If TypeOf Me.AMCA_TEST_PERFORMANCE_T.Item(i, R).Value Is DBNull Then
                    STR_ = "0"
                Else
                    STR_ = Me.AMCA_TEST_PERFORMANCE_T.Item(i, R).Value
                End If
                qrySQL = qrySQL & " ?, "
                PARAM_.Add(STR_)
            Next
            ' AMCA_NO closes each VALUES list as a quoted literal, and each grid row becomes its
            ' own INSERT.
            qrySQL = qrySQL + " '" & AMCA_NO & "') "
            qrySQL = SQL & qrySQL
            CMD_ = New OleDb.OleDbCommand(qrySQL, SQL_CON, TRAN_)
            Call ADD_PARAMS(CMD_, PARAM_)
            CMD_.ExecuteNonQuery()
        Next

        ' The sound grid follows the same header-then-per-row pattern as the performance grid.
        SQL = "INSERT INTO " & TABLE_AMCA_TEST_SOUND_T & " ( "
        For i = 0 To Me.AMCA_TEST_SOUND_T.ColumnCount - 1
            SQL = SQL & " [" & Me.AMCA_TEST_SOUND_T.Columns(i).Name & "], "
            If i = Me.AMCA_TEST_SOUND_T.ColumnCount - 1 Then SQL = SQL & " AMCA_NO ) VALUES ( "
        Next

        For R = 0 To Me.AMCA_TEST_SOUND_T.RowCount - 1
            If TypeOf Me.AMCA_TEST_SOUND_T.Item(0, R).Value Is DBNull Then Exit For
            If Me.AMCA_TEST_SOUND_T.Item(0, R).Value Is Nothing Then Exit For

            qrySQL = ""
            PARAM_.Clear()
            For i = 0 To Me.AMCA_TEST_SOUND_T.ColumnCount - 1
                If TypeOf Me.AMCA_TEST_SOUND_T.Item(i, R).Value Is DBNull Then
                    STR_ = "0"
                Else
                    STR_ = Me.AMCA_TEST_SOUND_T.Item(i, R).Value
                End If
                qrySQL = qrySQL & " ?, "
                PARAM_.Add(STR_)
            Next
            qrySQL = qrySQL + " '" & AMCA_NO & "') "
            qrySQL = SQL & qrySQL
            CMD_ = New OleDb.OleDbCommand(qrySQL, SQL_CON, TRAN_)
            Call ADD_PARAMS(CMD_, PARAM_)
            CMD_.ExecuteNonQuery()
        Next
        ' Clearing TRAN_ after the commit keeps the handler from rolling back a transaction that
        ' has already committed.
        TRAN_.Commit()
        TRAN_ = Nothing
        '########################생성 ##########################
        Call INSEART_CATALOG_CURVE()
        Call INSEART_CATALOG_SEARCH()
        ' Only a new record reloads the master grid.
        If INSERT_BOOL Then
            Call AMCA_TEST_MASTER_T_DISP()
            USER_LOGIN_HST("암카타입기초자료관리", "신규등록")
        Else
            USER_LOGIN_HST("암카타입기초자료관리", "수정등록")
        End If
ERROR_:
        If Err.Number <> 0 Then
            ' Rolls back only when an error struck between BeginTransaction and Commit.
            If Not TRAN_ Is Nothing Then TRAN_.Rollback()
            Dim Error_Description$ = "[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]"
            Call MY_MSG_BOX(Error_Description)
        End If
    End Sub

    Private Sub ADD_PARAMS(ByVal CMD As OleDb.OleDbCommand, ByVal PARAM_ As List(Of String))
        Dim i%
        For i = 0 To PARAM_.Count - 1
            CMD.Parameters.AddWithValue("@P" & i, PARAM_(i))
        Next
    End Sub

    ''' <summary>
    ''' Runs three separate deletes with no transaction. On Error stops at the first failing
    ''' statement and shows its message.
    ''' </summary>
    Private Sub btDelete_Click(sender As System.Object, e As System.EventArgs) Handles btDelete.Click
        On Error GoTo ERROR_
        If Main_Function.MY_MSG_BOX("삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' Val turns the cell into a number, and a non-numeric cell becomes 0.
        AMCA_NO = Val(AMCA_TEST_MASTER_T.Item(AMCA_TEST_MASTER_T.Columns("AMCA_NO").Index, Me.AMCA_TEST_MASTER_T.CurrentRow.Index).Value)
        SQL = "DELETE FROM " & TABLE_AMCA_TEST_MASTER_T & " WHERE AMCA_NO = '" & AMCA_NO & "' "
        Dim CMD_ As New OleDb.OleDbCommand(SQL, SQL_CON)
        CMD_.ExecuteNonQuery()

        SQL = "DELETE FROM " & TABLE_AMCA_TEST_PERFORMANCE_T & " WHERE AMCA_NO = '" & AMCA_NO & "' "
        CMD_ = New OleDb.OleDbCommand(SQL, SQL_CON)
        CMD_.ExecuteNonQuery()

        SQL = "DELETE FROM " & TABLE_AMCA_TEST_SOUND_T & " WHERE AMCA_NO = '" & AMCA_NO & "' "
        CMD_ = New OleDb.OleDbCommand(SQL, SQL_CON)
        CMD_.ExecuteNonQuery()
        Call AMCA_TEST_MASTER_T_DISP()
        Call USER_LOGIN_HST("암카타입기초자료관리", "삭제")
ERROR_:
        If Err.Number <> 0 Then
            Dim Error_Description$ = "[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]"
            Call MY_MSG_BOX(Error_Description)
        End If
    End Sub

    ''' <summary>
    ''' This button always saves as an update of the selected row.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Call DATA_SAVE(False)
    End Sub

    ''' <summary>
    ''' Resets each text box to tbBOX_DEFAULT at the same index, so the two arrays must be at least
    ''' as long as tbBOX_NAME.
    ''' </summary>
    Private Sub BT_clear_Click(sender As System.Object, e As System.EventArgs) Handles BT_clear.Click
        Dim i%
        For i = 0 To tbBOX_NAME.GetUpperBound(0)
            tbBOX_(i).Text = tbBOX_DEFAULT(i)
        Next
    End Sub
    ''' <summary>
    ''' Orders DrawPoints by screen X for the BinarySearch in 커브생성.
    ''' </summary>
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        Return DP1.Location.X.CompareTo(DP2.Location.X)
    End Function
    Public Sub 커브생성(ByVal pt_PT As PointF(), ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), Optional ByVal CAL As Boolean = True)
        Dim i%
        ' The upper bound is evaluated once, so the loop runs the original Count times, disposing
        ' and removing the head each time until the list is empty.
        For i = 0 To _SupportPoints.Count - 1
            _SupportPoints.Item(0).Dispose()
            _SupportPoints.RemoveAt(0)
        Next
        Dim DB1 As Double, DB2 As Double, pt As PointF
        Dim temp As DrawPoint
        For i = 0 To pt_PT.GetUpperBound(0)
            temp = (New DrawPoint(COLOR_))
            temp.Control(Me.pbGraph).CreatePen(COLOR_, 2)
            ' Maps data to screen as x = X*ScaleX + 120 and y = Height − 40 − Y*배율. For example,
            ' ScaleX 2, 배율 3, Height 400 and point (10, 20) give (140, 300).
            DB1 = pt_PT(i).X * ScaleX
            DB2 = pt_PT(i).Y * 배율
            pt = New PointF(DB1 + 120, Me.pbGraph.Height - 40 - DB2)
            ' CAL controls only whether the markers are visible. The points are inserted either
            ' way.
            If CAL Then
                temp.Radius(2).HighLight(True).Location(pt).Visible = True
            Else
                temp.Radius(2).HighLight(True).Location(pt).Visible = False
            End If
            ' When no match is found, BinarySearch returns the bitwise complement of the insertion
            ' index, and Not restores it. With Xs {100, 200} and a new X of 150, it returns −2,
            ' which Not turns into 1.
            _HighlightIndex = _SupportPoints.BinarySearch(temp, IComparableX.ToComparer(New Comparison(Of DrawPoint)(AddressOf DrawPointXComparison)))
            If _HighlightIndex < 0 Then _HighlightIndex = Not (_HighlightIndex)
            _SupportPoints.Insert(_HighlightIndex, temp)
        Next
        ' Passes the last mapped point's X. The polygon is rebuilt from the whole sorted list.
        Call UpdateAll(pt.X, _SupportPoints, CURVE)
    End Sub
    ''' <summary>
    ''' Copies the sorted marker locations into an array and hands them to the first polygon's
    ''' UpdatePath. It exits if that polygon is Nothing.
    ''' </summary>
    Private Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        Dim pt(_SupportPoints.Count - 1) As PointF
        Dim i%
        For i = 0 To _SupportPoints.Count - 1
            pt(i) = _SupportPoints.Item(i).Location
        Next
        If CURVE.Item(0) Is Nothing Then Exit Sub
        CURVE.Item(0).Visible = True
        CURVE.Item(0).UpdatePath(pt)
    End Sub
    ''' <summary>
    ''' Hides _Pointer when there is nothing to interpolate or when GetPointOnCurve has no value at
    ''' X. Otherwise it moves _Pointer to that point.
    ''' </summary>
    Private Sub UpdatePointer(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint))

        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
        Else
            Dim pt = _ToInterpolate.GetPointOnCurve(X)
            _Pointer.Visible = pt.HasValue
            If pt.HasValue Then _Pointer.Location(pt.Value)
        End If
    End Sub

    Private Sub BT_CURVE확인_Click(sender As System.Object, e As System.EventArgs) Handles BT_CURVE확인.Click
        Call DrawGraph_ALL(False)
    End Sub
    ''' <summary>
    ''' Replaces the curve rows for TBAMCA_NO.Text with one row per integer-keyed performance row.
    ''' Each row holds unit-converted inputs and derived X, Z, KP, ETAT and ETAS, written outside
    ''' DATA_SAVE's transaction.
    ''' </summary>
    Public Sub INSEART_CATALOG_CURVE()
        On Error GoTo ERROR_
        Dim CMD As OleDb.OleDbCommand, qrySQL$, i%
        Dim 풍량#, 정압#, Z#, 전압#, 동압#, KP#, ETAT#, 변환계수A#, 게이지압력#
        Dim X#, 축동력510#
        Dim ETAS#, 표준공기밀도#

        Me.SQL = "DELETE  " & TABLE_AMCA_CURVE_T & " WHERE AMCA_NO = ?"
        CMD = New OleDb.OleDbCommand(Me.SQL, SQL_CON)
        CMD.Parameters.AddWithValue("@AMCA_NO", Me.TBAMCA_NO.Text)
        CMD.ExecuteNonQuery()

        Me.SQL = "INSERT INTO " & TABLE_AMCA_CURVE_T & " ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) VALUES ( "
        변환계수A = Val(TBSHR.Text)
        표준공기밀도 = Val(TBPb.Text) * 25.4
        게이지압력 = Val(TBPb.Text) * 3386.389
        ' TBSHR and TBPb are read once above. Like the save, the loop stops at the first row with
        ' an empty first cell.
        For i = 0 To Me.AMCA_TEST_PERFORMANCE_T.RowCount - 1
            If TypeOf Me.AMCA_TEST_PERFORMANCE_T.Item(0, i).Value Is DBNull Then Exit For
            If Me.AMCA_TEST_PERFORMANCE_T.Item(0, i).Value Is Nothing Then Exit For
            Dim STR$ = Me.AMCA_TEST_PERFORMANCE_T.Item(0, i).Value
            ' A row is used only if its first cell equals its CInt form. "12" passes, while "12.5"
            ' becomes "12" and is skipped. A non-numeric cell makes CInt throw and ends the pass.
            Dim STR1$ = CInt(Me.AMCA_TEST_PERFORMANCE_T.Item(0, i).Value)
            If STR = STR1 Then
                풍량 = Me.AMCA_TEST_PERFORMANCE_T.Item(4, i).Value
                정압 = Me.AMCA_TEST_PERFORMANCE_T.Item(3, i).Value
                축동력510 = Me.AMCA_TEST_PERFORMANCE_T.Item(5, i).Value
                전압 = Me.AMCA_TEST_PERFORMANCE_T.Item(1, i).Value
                동압 = Me.AMCA_TEST_PERFORMANCE_T.Item(2, i).Value
                풍량 = Format(풍량 * AMCA_CONVERSION_UNIT.풍량_변환, "0.00000")
                정압 = Format(정압 * AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                축동력510 = Format(축동력510 * AMCA_CONVERSION_UNIT.축동력_변환, "0.00000")
                전압 = Format(전압 * AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                동압 = Format(동압 * AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                ' X = Pt / (Pt + gauge). For example, 전압 500 with 게이지압력 100000 gives about
                ' 0.004975.
                If 전압 = 0 Then
                    X = 0
                Else
                    X = 전압 / (전압 + 1 * 게이지압력)
                End If
                If 풍량 = 0 Then
                    Z = 0
                Else
                    ' Z = ((A − 1) / A) × power / (flow × (Pt + gauge)). With A = 1.4 the first
                    ' factor is about 0.2857.
                    Z = ((변환계수A - 1) / 변환계수A) * (1 * 축동력510 / (풍량 * (전압 + 1 * 게이지압력)))
                End If

                ' KP is zero when X is zero or Z is zero, because ln(1) = 0. Otherwise KP =
                ' ln(1+X)/X × Z/ln(1+Z). VB's Or evaluates both sides.
                If X = 0 Or Math.Log(1 + Z) = 0 Then
                    KP = 0
                Else
                    KP = Math.Log(1 + X) / X * (Z / Math.Log(1 + Z))
                End If
                ' A zero-flow point forces KP to 1, overriding the guard above.
                If 풍량 = 0 Then KP = 1

                ' Total efficiency is flow × total pressure × KP divided by shaft power.
                ETAT = (풍량 * 전압 * KP) / (1 * 축동력510)
                If 전압 = 0 Then
                    ETAS = 0
                Else
                    ' Static efficiency scales the total efficiency by the ratio of static to
                    ' total pressure.
                    ETAS = ETAT * (정압 / 전압)
                End If

                ' Format rounds to four decimals as a string, which is converted back into the
                ' Double.
                KP = Format(KP, "0.0000")
                ETAT = Format(ETAT, "0.0000")
                ETAS = Format(ETAS, "0.0000")

                ' Only AMCA_NO is a parameter. The numbers are concatenated into the SQL in their
                ' default string form.
                qrySQL = "?, "
                qrySQL = qrySQL & 풍량 & ", "
                qrySQL = qrySQL & 정압 & ", "
                qrySQL = qrySQL & 축동력510 & ", "
                qrySQL = qrySQL & 전압 & ", "
                qrySQL = qrySQL & 동압 & ", "
                qrySQL = qrySQL & KP & ", "
                qrySQL = qrySQL & ETAT & ", "
                qrySQL = qrySQL & ETAS & ", "
                qrySQL = qrySQL & X & ", "
                qrySQL = qrySQL & Z & ")"

                qrySQL = Me.SQL & qrySQL
                CMD = New OleDb.OleDbCommand(qrySQL, SQL_CON)
                CMD.Parameters.AddWithValue("@AMCA_NO", Me.TBAMCA_NO.Text)
                CMD.ExecuteNonQuery()
            End If
        Next
ERROR_:
        If Err.Number <> 0 Then
            Dim Error_Description$ = "[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]"
            Call MY_MSG_BOX(Error_Description)
        End If
    End Sub
    ''' <summary>
    ''' Builds search rows from ptSEARCH. Flow and static pressure come from each point, while total
    ''' pressure and shaft power are read off the drawn curves at the point's screen x. Dynamic
    ''' pressure is their difference.
    ''' </summary>
    Public Sub INSEART_CATALOG_SEARCH()
        On Error GoTo ERROR_
        Dim CMD As OleDb.OleDbCommand, qrySQL$, i%
        Dim 풍량#
        Dim 정압#, Z#, 전압#, 동압#, KP#, ETAT#, 변환계수A#, 게이지압력#
        Dim X#, 축동력511#
        Dim ETAS#, 표준공기밀도#
        Dim DB1#, DB2#
        Dim PT As PointF
        Me.SQL = "DELETE  " & TABLE_AMCA_SEARCH_T & " WHERE AMCA_NO = ?"
        CMD = New OleDb.OleDbCommand(Me.SQL, SQL_CON)
        CMD.Parameters.AddWithValue("@AMCA_NO", Me.TBAMCA_NO.Text)
        CMD.ExecuteNonQuery()
        Me.SQL = "INSERT INTO " & TABLE_AMCA_SEARCH_T & " ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) VALUES ( "
        변환계수A = Val(TBSHR.Text)
        표준공기밀도 = Val(TBPb.Text) * 25.4
        게이지압력 = Val(TBPb.Text) * 3386.389
        For i = 0 To Me.ptSEARCH.GetUpperBound(0)
            If i > 0 Then
                ' Skips a point only when its X equals the previous one. For Xs {10, 10, 20}, rows
                ' are written for 10 and 20.
                If ptSEARCH(i).X = ptSEARCH(i - 1).X Then GoTo CS1
            End If
            ' Uses the same x mapping as 커브생성, so the sampled curve position lines up with the
            ' plotted data.
            DB1 = ptSEARCH(i).X * ScaleX + 120
            DB2 = 0
            PT = New PointF(DB1, DB2)
            DB1 = (PT.X - 120) / ScaleX
            풍량 = ptSEARCH(i).X * AMCA_CONVERSION_UNIT.풍량_변환
            정압 = ptSEARCH(i).Y * AMCA_CONVERSION_UNIT.압력_변환
            ' Inverts y = Height − 40 − value*배율 into value = (Height − 40 − y)/배율. For example,
            ' Height 400, y 250 and 정압배율 3 give about 36.67.
            DB2 = GetPointOnCurve(Me.CURVE_전압.Item(0), PT.X)
            DB2 = (Me.pbGraph.Height - 40 - DB2) / GVar.정압배율
            전압 = DB2 * AMCA_CONVERSION_UNIT.압력_변환
            DB2 = GetPointOnCurve(Me.CURVE_축동력.Item(0), PT.X)
            DB2 = (Me.pbGraph.Height - 40 - DB2) / GVar.축동력배율
            축동력511 = DB2 * AMCA_CONVERSION_UNIT.축동력_변환

            동압 = 전압 - 정압
            ' The formulas match the curve pass, except that zero flow here does not force KP to
            ' 1.
            If 전압 = 0 Then
                X = 0
            Else
                X = 전압 / (전압 + 1 * 게이지압력)
            End If
            If 풍량 = 0 Then
                Z = 0
            Else
                Z = ((변환계수A - 1) / 변환계수A) * (1 * 축동력511 / (풍량 * (전압 + 1 * 게이지압력)))
            End If

            If X = 0 Or Math.Log(1 + Z) = 0 Then
                KP = 0
            Else
                KP = Math.Log(1 + X) / X * (Z / Math.Log(1 + Z))
            End If

            ETAT = (풍량 * 전압 * KP) / (1 * 축동력511)
            If 전압 = 0 Then
                ETAS = 0
            Else
                ETAS = ETAT * (정압 / 전압)
            End If
            풍량 = Format(풍량, "0.00000")
            정압 = Format(정압, "0.00000")
            축동력511 = Format(축동력511, "0.00000")
            전압 = Format(전압, "0.00000")
            동압 = Format(동압, "0.00000")
            ' Here rounding happens after the derived values are computed, whereas the curve pass
            ' rounds the converted inputs first.
            KP = Format(KP, "0.0000")
            ETAT = Format(ETAT, "0.0000")
            ETAS = Format(ETAS, "0.0000")
            qrySQL = "?, "
            qrySQL = qrySQL & 풍량 & ", "
            qrySQL = qrySQL & 정압 & ", "
            qrySQL = qrySQL & 축동력511 & ", "
            qrySQL = qrySQL & 전압 & ", "
            qrySQL = qrySQL & 동압 & ", "
            qrySQL = qrySQL & KP & ", "
            qrySQL = qrySQL & ETAT & ", "
            qrySQL = qrySQL & ETAS & ", "
            qrySQL = qrySQL & X & ", "
            qrySQL = qrySQL & Z & ")"

            qrySQL = Me.SQL & qrySQL
            CMD = New OleDb.OleDbCommand(qrySQL, SQL_CON)
            CMD.Parameters.AddWithValue("@AMCA_NO", Me.TBAMCA_NO.Text)
            CMD.ExecuteNonQuery()
' The target for skipped duplicate X points is the end of the loop body.
CS1:
        Next
ERROR_:
        If Err.Number <> 0 Then
            Dim Error_Description$ = "[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]"
            Call MY_MSG_BOX(Error_Description)
        End If
    End Sub
    Private Sub pbGraph_Total_Click(sender As System.Object, e As System.EventArgs) Handles pbGraph_Total.Click
        Me.pbGraph_Total.Visible = False
    End Sub
#End Region
#Region "클 릭 이 벤 트"
    ''' <summary>
    ''' Any change of master selection reloads the detail fields.
    ''' </summary>
    Private Sub AMCA_TEST_MASTER_T_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles AMCA_TEST_MASTER_T.SelectionChanged
        Call DISP_AMCA_TEST_MASTER_T()
    End Sub
    ''' <summary>
    ''' Pasting performance data seeds CURVE_table with one row if it is empty and toggles
    ''' NEW_ROW_OFF around the paste. It then reruns the automatic calculation.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        NEW_ROW_OFF(True)
        If CURVE_table.Rows.Count = 0 Then CURVE_table.Rows.Add()
        Call PASTE_GRID_DATA(Me.AMCA_TEST_PERFORMANCE_T)
        NEW_ROW_OFF(False)
        Call BT_AUTO_CAL_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The sound paste follows the same steps but triggers no recalculation.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click

        NEW_ROW_OFF(True)
        If 소음_table.Rows.Count = 0 Then 소음_table.Rows.Add()
        Call PASTE_GRID_DATA(Me.AMCA_TEST_SOUND_T)
        NEW_ROW_OFF(False)
    End Sub
    ''' <summary>
    ''' Converts millimetres to inches rounded to four places, so 254 becomes 10. Non-numeric input
    ''' leaves the inch box unchanged.
    ''' </summary>
    Private Sub TBInletArea_dia_mm_TextChanged(sender As System.Object, e As System.EventArgs) Handles TBInletArea_dia_mm.TextChanged
        If IsNumeric(Me.TBInletArea_dia_mm.Text) Then
            Me.TBInletArea_dia_inch.Text = MY_ROUND(Val(Me.TBInletArea_dia_mm.Text) / 25.4, 4)
        End If
    End Sub
#End Region


End Class
