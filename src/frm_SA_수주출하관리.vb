''' <summary>
''' Shows sales orders and shipments on a month calendar, with a detail grid and yearly summary
''' grids, all optionally filtered by one salesperson. Load builds the calendar, wires its events
''' and fills the salesperson combo. Month and year changes, the refresh button and combo changes
''' all go through SCHEDULE_DATA, which clears the calendar and runs DataGridView_DISP(0) for the
''' whole displayed range. A day click runs DataGridView_DISP(1) for that one date.
''' DataGridView_DISP queries the rows, colours them by kind, writes calendar entries with per-day
''' totals and tooltips, and fills the yearly summary grids.
''' </summary>
Public Class frm_SA_수주출하관리
    Private MyCalendar As SkyCalendar_NS.SkyCalendar
    ''' <summary>
    ''' The index order matters: DataGridView_COLOR and the calendar entries use index 0 for 납기일자
    ''' rows, 1 for 출고일자, 2 for 이전출고 and 3 for 이후출고.
    ''' </summary>
    Public FORE_COLOR() As Color = {Color.Red, Color.Black, Color.Blue, Color.Brown, Color.DarkGray}
    Public LABEL_WEEK(5) As Label
    Dim NOW_YY As String = ""
    Private FORM_LOADING As Boolean = False
    Private Sub frmMonthCalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim WEEK_NO = 8
        SplitContainer1.SplitterDistance = 1060
        ' The calendar control is created inside the left split panel, so the splitter is set
        ' first to give it room.
        MyCalendar = New SkyCalendar_NS.SkyCalendar(SplitContainer1.Panel1, 2, 80, 1050, WEEK_NO * 100, WEEK_NO, 35)
        MyCalendar.MIN_MAXYEAR(2007, Now.Year + 5)
        ' Handlers are attached before the combo is filled, so later refreshes can reach the
        ' calendar.
        AddHandler MyCalendar.Day_Click, AddressOf Day_Click
        AddHandler MyCalendar.Day_COMMENT_Click, AddressOf Day_COMMENT_Click
        AddHandler MyCalendar.Day_DoubleClick, AddressOf Day_DoubleClick
        AddHandler MyCalendar.MonthYearClick, AddressOf MonthYearClick
        AddHandler MyCalendar.Schedule_Click, AddressOf Schedule_Click
        AddHandler MyCalendar.YEARCHANGE, AddressOf MonthYearClick
        ' Must run after MyCalendar exists, because selecting a combo entry leads into
        ' SCHEDULE_DATA, which uses the calendar.
        SET_영업부()
        ' Items.Clear leaves SelectedIndex at -1, so setting it to 0 raises SelectedIndexChanged
        ' and loads the first unfiltered display.
        CB작성자.SelectedIndex = 0
    End Sub
    Public Sub SET_영업부()
        ' Any database failure jumps to the end and leaves the combo with only the "전체" entry,
        ' without showing a message.
        On Error GoTo ERROR_
        Dim str조회 As String
        Dim SQL_명령 As System.Data.OleDb.OleDbCommand
        Dim SQL_DR As OleDb.OleDbDataReader
        CB작성자.Items.Clear()
        ' "전체" always sits at index 0. Elsewhere, SelectedIndex > 0 means a specific salesperson
        ' is chosen and the query adds a filter on that name.
        CB작성자.Items.Add("전체")
        str조회 = "SELECT DISTINCT 영업부담당자 AS 영업부담당자 from " & TABLE_계약_출고_View
        SQL_명령 = New OleDb.OleDbCommand(str조회, SQL_CON())
        SQL_DR = SQL_명령.ExecuteReader
        Dim SQL_Read As Boolean, cnt As Integer
        SQL_Read = True : cnt = 0
        ' The loop reads until Read returns False, adding each distinct salesperson in the order
        ' the view returns them.
        While SQL_Read
            SQL_Read = SQL_DR.Read()
            If SQL_Read = True Then
                CB작성자.Items.Add(SQL_DR("영업부담당자"))
            End If
        End While
        SQL_DR.Close()
ERROR_:
    End Sub

    Private Sub Schedule_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MonthYearClick(sender As Object, e As EventArgs)
        Call SCHEDULE_DATA()
    End Sub

    Private Sub Day_Click(sender As Object, e As EventArgs)
        FORM_LOADING = False
        ' A day click shows only that date's rows. It skips the calendar totals and summary grids,
        ' which stay as they were for the month.
        Call DataGridView_DISP(1)
        FORM_LOADING = True
    End Sub
    Private Sub Day_COMMENT_Click(sender As Object, e As EventArgs)
        FORM_LOADING = False
        Call DataGridView_DISP(1)
        FORM_LOADING = True
    End Sub


    Private Sub Day_DoubleClick(sender As Object, e As EventArgs)

    End Sub

    Public Sub DataGridView_COLOR()
        ' The 단가 column gets thousands separators. The format string shows a zero instead of an
        ' empty cell.
        DataGridView.Columns(DataGridView.Columns("단가").Index).DefaultCellStyle.Format = "###,###,###,##0"
        Dim row As Integer
        Dim strTableName As String
        For row = 0 To DataGridView.RowCount - 1
            strTableName = DataGridView(DataGridView.Columns("구분").Index, row).Value
            ' Rows whose 구분 matches none of the four kinds keep the grid's default colour.
            If strTableName = "납기일자" Then
                DataGridView.Rows(row).DefaultCellStyle.ForeColor = FORE_COLOR(0)
            ElseIf strTableName = "출고일자" Then
                DataGridView.Rows(row).DefaultCellStyle.ForeColor = FORE_COLOR(1)
            ElseIf strTableName = "이전출고" Then
                DataGridView.Rows(row).DefaultCellStyle.ForeColor = FORE_COLOR(2)
            ElseIf strTableName = "이후출고" Then
                DataGridView.Rows(row).DefaultCellStyle.ForeColor = FORE_COLOR(3)
            End If
        Next
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        FORM_LOADING = False
        Call DataGridView_DISP(0)
        FORM_LOADING = True
    End Sub

    Private Sub DataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick
        On Error GoTo ERROR_
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        If DataGridView.CurrentRow.Index < 0 Then Exit Sub
        Dim Form As frm_SA_Contract
        Form = New frm_SA_Contract
        ' The contract number comes from the 계약관리번호 cell of the current row, and the contract form
        ' opens without blocking this one.
        Form.CONTRACT_NO = DataGridView(DataGridView.Columns("계약관리번호").Index, DataGridView.CurrentRow.Index).Value
        Form.Show()
ERROR_:
        ' A normal run also falls through to ERROR_ with Err.Number 0, so the message box appears
        ' only when a step above failed.
        If Err.Number <> 0 Then Call MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                                                    "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles BT_REFRESH.Click
        Call SCHEDULE_DATA(True)
    End Sub

    Private Sub CB작성자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB작성자.SelectedIndexChanged
        Call SCHEDULE_DATA(True)
    End Sub
    Public Sub SCHEDULE_DATA(Optional 재생성 As Boolean = False) ' 전달받은 날짜로 Schedule을 재생성한다.
        ' Old entries are cleared first so that entries from a previous month or a previous
        ' salesperson filter do not remain on the calendar.
        Call MyCalendar.DATA_Schedule_Clear()
        FORM_LOADING = False
        Call DataGridView_DISP(0)
        FORM_LOADING = True
    End Sub
    Public Sub DataGridView_DISP(Optional GUBUN As Integer = 0)
        Dim DATASET As New DataTable, DATASET_SUM As New DataTable, DATASET_SUM2 As New DataTable
        Dim strQuery As String, strTableName As String

        Dim dAdapter As System.Data.Common.DbDataAdapter
        Me.Label계약.Text = 영업공통모듈.계약매출_SUM()
        If GUBUN = 0 Then
            ' Month mode asks the table function for every row between the first and last dates
            ' the calendar grid shows, including days from neighbouring months.
            strQuery = "SELECT * FROM " & TABLE_f_SALE_LIST & " ( '" & MyCalendar.Back_First_Date & "'," & "'" & MyCalendar.Back_Last_Date & "')"
            Call MyCalendar.DATE_REFRESH()
        Else

            ' The clicked day is shaped like yyyy-mm-dd. Mid takes characters 1–4, 6–7 and 9–10 to
            ' build yyyymmdd, which is passed as both the start and the end of the range.
            strQuery = "SELECT * FROM " & TABLE_f_SALE_LIST & " ( '" &
            Mid(MyCalendar.SELECT_CLICK_DAY, 1, 4) & Mid(MyCalendar.SELECT_CLICK_DAY, 6, 2) &
            Mid(MyCalendar.SELECT_CLICK_DAY, 9, 2) & "','" &
            Mid(MyCalendar.SELECT_CLICK_DAY, 1, 4) & Mid(MyCalendar.SELECT_CLICK_DAY, 6, 2) &
            Mid(MyCalendar.SELECT_CLICK_DAY, 9, 2) & "')"
        End If
        If CB작성자.SelectedIndex > 0 Then
            ' The salesperson name is bound through the ? placeholder rather than concatenated
            ' into the SQL text.
            strQuery = strQuery & "where 영업부담당자 = ?"
        End If
        ' Results are sorted by the function's second column, then its first.
        strQuery = strQuery & " order by 2,1"
        dAdapter = New System.Data.OleDb.OleDbDataAdapter(strQuery, SQL_CON())
        If CB작성자.SelectedIndex > 0 Then
            DirectCast(dAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", CB작성자.Text)
        End If
        dAdapter.Fill(DATASET)
        ' The grid must be bound before colouring, because DataGridView_COLOR walks the bound
        ' rows.
        DataGridView.DataSource = DATASET : Call DataGridView_COLOR()
        DataGridView.Columns("총고객금액").DefaultCellStyle.Format = "#,##0"
        '###############################################################################################
        Dim i As Integer

        Dim g_cells As Integer = Math.Floor(MyCalendar.GetDateCellNo(MyCalendar.Back_Last_Date) / 7)
        If GUBUN = 0 Then

            Dim INDEX_ As Integer, INDEX_수주금액 As Integer, INDEX_납기금액 As Integer, INDEX_요청납기 As Integer
            Dim 계약금액3(5) As Double, SU_납기수량(5) As Double, 계약수량3(5) As Double
            Dim NOW_총고객금액 As String, NOW_출고수량 As Double
            Dim temp총고객금액 As String
            Dim NOW_일자 As String, NOW_거래처명 As String, INDEX As Integer
            Dim STR_TEXT As String

            ' There are 42 day cells (six weeks of seven) on the calendar, so the per-cell totals
            ' are sized to match. 계약금액 and 계약수량 keep a separate total per row kind in their first
            ' dimension.
            Dim 총계수량(41), 총계금액(41) As Double

            Dim 계약금액(3, 41), 계약수량(3, 41) As Double

            ' These are first-dimension indexes: 0 holds 납기일자 totals and 1 holds 출고일자 totals.
            INDEX_ = 0 : INDEX_수주금액 = 1 : INDEX_납기금액 = 2 : INDEX_요청납기 = 3
            For i = 0 To 계약금액3.GetUpperBound(0)
                계약금액3(i) = 0 : 계약수량3(i) = 0 : SU_납기수량(i) = 0
            Next
            For i = 0 To 총계금액.GetUpperBound(0)
                총계금액(i) = 0 : 총계수량(i) = 0
                For INDEX = 0 To 3
                    계약수량(INDEX, i) = 0
                    계약금액(INDEX, i) = 0

                Next
            Next

            For i = 0 To DataGridView.RowCount - 1
                strTableName = DataGridView(DataGridView.Columns("구분").Index, i).Value
                NOW_일자 = DataGridView(DataGridView.Columns("일자").Index, i).Value
                NOW_거래처명 = DataGridView(DataGridView.Columns("거래처명").Index, i).Value
                Dim 프로젝트 As String = DataGridView(DataGridView.Columns("프로젝트명").Index, i).Value
                Dim 고객금액 As String = Format(DataGridView(DataGridView.Columns("단가").Index, i).Value, "###,###,###,##0")
                STR_TEXT = NOW_거래처명 & vbCrLf & 프로젝트 & vbCrLf & 고객금액
                NOW_출고수량 = Val(DataGridView(DataGridView.Columns("출고수량").Index, i).Value)
                ' Maps the row's yyyymmdd date to its calendar cell. Each cell guard below
                ' compares this against 41 so dates beyond the grid are not counted.
                INDEX = MyCalendar.GetDateCellNo(Mid(NOW_일자, 1, 8))

                temp총고객금액 = DataGridView(DataGridView.Columns("단가").Index, i).Value
                If strTableName = "납기일자" Then
                    ' Each row becomes a calendar entry. It shows the customer, project and
                    ' amount, uses the row kind's colour, carries a hint message, and is labelled
                    ' customer-project.
                    MyCalendar.DATA_Schedule(NOW_일자, STR_TEXT, FORE_COLOR(0).ToArgb, "납기를 확인하세요") = NOW_거래처명 & "-" & 프로젝트

                    If INDEX <= 총계금액.GetUpperBound(0) Then
                        계약수량(INDEX_, INDEX) += NOW_출고수량 : 계약금액(INDEX_, INDEX) = 계약금액(INDEX_, INDEX) + Val(temp총고객금액)
                    End If
                ElseIf strTableName = "출고일자" Then
                    MyCalendar.DATA_Schedule(NOW_일자, STR_TEXT, FORE_COLOR(1).ToArgb, "제품이 출고되었습니다." & vbCrLf &
                                                 "계약을 확인하세요.") = NOW_거래처명 & "-" & 프로젝트
                    If INDEX <= 총계금액.GetUpperBound(0) Then
                        계약수량(INDEX_수주금액, INDEX) += NOW_출고수량 : 계약금액(INDEX_수주금액, INDEX) = 계약금액(INDEX_수주금액, INDEX) + Val(temp총고객금액)
                    End If
                End If
                If GUBUN = 0 Then
                    ' The day total adds every row regardless of kind, so it can exceed the sum of
                    ' the 납기일자 and 출고일자 parts.
                    If INDEX <= 총계금액.GetUpperBound(0) Then
                        총계금액(INDEX) += Val(temp총고객금액) : 총계수량(INDEX) += NOW_출고수량
                    End If
                    ' The cell number divided by 7 gives the week row. For example, cell 15 falls
                    ' in week 2.
                    INDEX = Math.Floor(MyCalendar.GetDateCellNo(Mid(NOW_일자, 1, 8)) / 7)
                    ' Only rows in the calendar's current month count toward the week totals.
                    ' Characters 5–6 of the date give the month, so "03" becomes 3.
                    If INDEX <= 계약금액3.GetUpperBound(0) And MyCalendar.MONTH = Val(NOW_일자.Substring(4, 2)) Then
                        계약금액3(INDEX) += Val(temp총고객금액) : 계약수량3(INDEX) += NOW_출고수량
                        If strTableName = "요청납기" Then
                            SU_납기수량(INDEX) += NOW_출고수량
                        End If
                    End If
                End If
            Next
            For i = 0 To 총계금액.GetUpperBound(0)
                ' Days with no amount and no quantity get their comment and tooltip cleared, so
                ' values from an earlier display do not linger.
                If 총계금액(i) <= 0 And 총계수량(i) <= 0 Then
                    MyCalendar.DAY_COMMENT_SET(i) = ""
                    MyCalendar.ToolTip2.SetToolTip(MyCalendar.Label_Day_COMMENT(i), "")
                Else
                    ' The day label shows the amount in thousands plus the quantity. An amount of
                    ' 2,500,000 with a quantity of 3 shows as "2,500 3".
                    NOW_총고객금액 = Format(총계금액(i) / 1000, "###,##0") & " " & 총계수량(i)
                    MyCalendar.DAY_COMMENT_SET(i) = NOW_총고객금액
                    STR_TEXT = "일일  총 금액(수량) = " & Format(총계금액(i), "#,###,###,###,##0") & "(" & 총계수량(i) & ")" & vbCrLf
                    ' A breakdown line is added only for the kinds that have a value on that day.
                    If 계약금액(INDEX_, i) > 0 Or 계약수량(INDEX_, i) > 0 Then
                        STR_TEXT = STR_TEXT & vbCrLf & "납기일자 금액(수량) = " & Format(계약금액(INDEX_, i), "#,###,###,###,##0") & "(" & 계약수량(INDEX_, i) & ")"
                    End If
                    If 계약금액(INDEX_수주금액, i) > 0 Or 계약수량(INDEX_수주금액, i) > 0 Then
                        STR_TEXT = STR_TEXT & vbCrLf & "출고수량 금액(수량) = " & Format(계약금액(INDEX_수주금액, i), "#,###,###,###,##0") & "(" & 계약수량(INDEX_수주금액, i) & ")"
                    End If
                    MyCalendar.ToolTip2.SetToolTip(MyCalendar.Label_Day_COMMENT(i), STR_TEXT)
                    ' The same tooltip goes on both the comment label and the day label, so
                    ' hovering either one shows the breakdown.
                    MyCalendar.ToolTip2.SetToolTip(MyCalendar.Label_Day(i), STR_TEXT)
                End If

            Next
            'DataGridViewSum
            If CB작성자.SelectedIndex > 0 Then
                ' This is a monthly summary for the calendar's year: 년월 values starting with the
                ' year are grouped by month. With a filter, the salesperson column is also
                ' returned and grouped.
                strQuery = "select 영업부담당자, 년월, sum(계약금액) as 계약금액, sum(출하금액) as 출하금액 from " & TABLE__계약_출하_SUM_View &
            " where 영업부담당자 = ? and 년월 LIKE '" & MyCalendar.YEAR & "%' group by 영업부담당자, 년월"
            Else
                strQuery = "select 년월, sum(계약금액) as 계약금액, sum(출하금액) as 출하금액 from " & TABLE__계약_출하_SUM_View &
            " where 년월 LIKE '" & MyCalendar.YEAR & "%' group by  년월"
            End If

            dAdapter = New System.Data.OleDb.OleDbDataAdapter(strQuery, DataBase_Control.SQL_CON())
            If CB작성자.SelectedIndex > 0 Then
                DirectCast(dAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", CB작성자.Text)
            End If
            dAdapter.Fill(DATASET_SUM)
            DataGridViewSum.DataSource = DATASET_SUM
            DataGridViewSum.Columns("계약금액").DefaultCellStyle.Format = "#,##0"
            DataGridViewSum.Columns("출하금액").DefaultCellStyle.Format = "#,##0"

            If CB작성자.SelectedIndex > 0 Then
                ' This second summary groups the same year's contract and shipment amounts by 제품구분
                ' instead of by month.
                strQuery = "select 영업부담당자, 제품구분, sum(계약금액) as 계약금액, sum(출하금액) as 출하금액 from " & TABLE__계약_출하_SUM_View &
            " where 영업부담당자 = ? and 년월 LIKE '" & MyCalendar.YEAR & "%' group by 영업부담당자, 제품구분"
            Else
                strQuery = "select 제품구분, sum(계약금액) as 계약금액, sum(출하금액) as 출하금액 from " & TABLE__계약_출하_SUM_View &
            " where 년월 LIKE '" & MyCalendar.YEAR & "%' group by 제품구분"
            End If

            dAdapter = New System.Data.OleDb.OleDbDataAdapter(strQuery, DataBase_Control.SQL_CON())
            If CB작성자.SelectedIndex > 0 Then
                DirectCast(dAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", CB작성자.Text)
            End If
            dAdapter.Fill(DATASET_SUM2)
            DataGridView2.DataSource = DATASET_SUM2
            DataGridView2.Columns("계약금액").DefaultCellStyle.Format = "#,##0"
            DataGridView2.Columns("출하금액").DefaultCellStyle.Format = "#,##0"

        End If
        If GUBUN = 0 Then
            ' In day mode every row has the same date, so the 일자 column is hidden there and shown
            ' only in month mode.
            DataGridView.Columns(DataGridView.Columns("일자").Index).Visible = True
        Else
            DataGridView.Columns(DataGridView.Columns("일자").Index).Visible = False
        End If

    End Sub


End Class
