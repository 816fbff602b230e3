''' <summary>
''' Shows bidding schedules from the database in a month calendar and a grid, filtered by a person
''' picked in Cb담당자검색 ("전체" means no filter). Load builds MyCalendar inside SplitContainer1.Panel1
''' and routes its events to this form's handlers. Every reload path (month or year change, the
''' buttons, the context menu, the combo box) ends in DataGridView_DISP(0), which queries the
''' calendar's visible date range and redraws its entries from the grid rows. A single-day click
''' calls DataGridView_DISP(1), which fills only the grid for that day. Double-clicks and the menu
''' open frm_SA_BIDDING_Manager for a record or a date.
''' </summary>
Public Class frm_SA_BIDDING_Manager_Clander

    Private MyCalendar As SkyCalendar_NS.SkyCalendar
    ''' <summary>
    ''' Only indexes 0 and 1 are read in this form: 0 for rows whose 업무구분 contains "입찰", 1 for all
    ''' other rows.
    ''' </summary>
    Public FORE_COLOR() As System.Drawing.Color = {Color.Red, Color.Blue, Color.Brown, Color.DarkGray}

    Private Sub frmMonthCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim TempConName As String = ""

        Call LOAD_부서명부담당자(TempConName, Cb담당자검색)
        ' "전체" is inserted at index 0 after the list is loaded, so it is always the first choice,
        ' and DataGridView_DISP treats it as the no-filter value.
        Cb담당자검색.Items.Insert(0, "전체")

        SplitContainer1.SplitterDistance = 844

        MyCalendar = New SkyCalendar_NS.SkyCalendar(SplitContainer1.Panel1, 2, 55, 840, 665, 5, 35)
        MyCalendar.MIN_MAXYEAR(2007, Now.Year + 5)

        MyCalendar.ContextMenuStrip1 = ContextMenuStrip1
        AddHandler MyCalendar.Day_Click, AddressOf Day_Click

        AddHandler MyCalendar.Day_DoubleClick, AddressOf Day_DoubleClick
        AddHandler MyCalendar.MonthYearClick, AddressOf MonthYearClick
        AddHandler MyCalendar.Schedule_Click, AddressOf Schedule_Click
        ' A year change goes to the same handler as a month or year click, so either one reloads
        ' the visible range.
        AddHandler MyCalendar.YEARCHANGE, AddressOf MonthYearClick

        ' This is set after MyCalendar is built, because any SelectedIndexChanged it raises runs
        ' DataGridView_DISP, which reads MyCalendar.
        Cb담당자검색.Text = "전체"

    End Sub

    Private Sub Schedule_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MonthYearClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Call SCHEDULE_DATA()

    End Sub

    ''' <summary>
    ''' Mode 1 only rebinds the grid to the clicked day and leaves the calendar's entries unchanged.
    ''' </summary>
    Private Sub Day_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call DataGridView_DISP(1)

    End Sub

    Public Sub SCHEDULE_DATA()

        Call DataGridView_DISP(0)

    End Sub

    ''' <summary>
    ''' GUBUN 0 selects rows from Back_First_Date to Back_Last_Date and redraws the calendar; any
    ''' other value selects only SELECT_CLICK_DAY and fills the grid alone.
    ''' </summary>
    Public Sub DataGridView_DISP(Optional ByVal GUBUN As Integer = 0)

        Dim dataAapter As System.Data.Common.DbDataAdapter
        Dim readTable As New DataTable()
        Dim mySql As String
        Dim i As Integer

        If GUBUN = 0 Then

            mySql = " SELECT [등록번호], [날짜],[시간],[담당자],[거래처],[거래처담당자],[업무구분],현장명,현장담당자,현장HP " & _
                ",현장TEL,현장FAX,현장EMAIL,필요서류,입찰결과 ,[업무내용],[완료일],[등록일]  FROM " & TABLE_SALE_BIDDING_T

            ' Six characters are taken from the third position and "20" is put in front; for
            ' example, a value such as 20240128 gives "240128" and then "20240128".
            mySql = mySql & " WHERE [날짜] >= '20" & Mid(MyCalendar.Back_First_Date, 3, 6) & "' "
            mySql = mySql & " And  [날짜]  <='20" & Mid(MyCalendar.Back_Last_Date, 3, 6) & "' "


            If Not Cb담당자검색.Text = "전체" Then
                ' The "?" placeholder is added only when the filter is not "전체". The check before
                ' AddWithValue must use the same test, because OleDb binds placeholders by
                ' position.
                mySql = mySql & " And  [담당자] = ? "
            End If

            mySql = mySql & " ORDER BY [날짜], [시간];"

        Else

            mySql = " SELECT [등록번호], [날짜],[시간],[담당자],[거래처],[거래처담당자],[업무구분],현장명,현장담당자,현장HP " & _
               ",현장TEL,현장FAX,현장EMAIL,필요서류,입찰결과 ,[업무내용],[완료일],[등록일]  FROM " & TABLE_SALE_BIDDING_T

            ' Builds yyyyMMdd from a dashed date; for example, "2024-03-05" gives "2024" + "03" +
            ' "05" = "20240305".
            mySql = mySql & " WHERE [날짜] = '" & Mid(MyCalendar.SELECT_CLICK_DAY, 1, 4) & Mid(MyCalendar.SELECT_CLICK_DAY, 6, 2) & Mid(MyCalendar.SELECT_CLICK_DAY, 9, 2) & "' "

            If Not Cb담당자검색.Text = "전체" Then
                mySql = mySql & " And  [담당자] = ? "
            End If

            mySql = mySql & " ORDER BY [날짜], [시간];"

        End If

        dataAapter = New OleDb.OleDbDataAdapter(mySql, SQL_CON)
        If Not Cb담당자검색.Text = "전체" Then
            CType(dataAapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@담당자", Cb담당자검색.Text)
        End If
        dataAapter.Fill(readTable)

        ' Bind data to the grid.
        DataGridView.DataSource = readTable

        ' Only range mode rebuilds the calendar, so a single-day query never wipes the month view.
        If GUBUN = 0 Then


            ' This is called once, before the loop adds one entry for each grid row.
            MyCalendar.DATA_Schedule_Clear()

            For i = 0 To DataGridView.RowCount - 1

                ' Bidding rows show 거래처담당자 and 입찰결과. Other rows show 현장담당자 and have no result
                ' line. In both cases the statement assigns the 거래처 text to DATA_Schedule, indexed
                ' by date, text, color and message.
                If Convert.ToString(DataGridView.Item(DataGridView.Columns("업무구분").Index, i).Value).Contains("입찰") = True Then
                    MyCalendar.DATA_Schedule(CStr(DataGridView.Item(DataGridView.Columns("날짜").Index, i).Value), _
                                                 CStr(DataGridView.Item(DataGridView.Columns("담당자").Index, i).Value & " - " _
                                                      & DataGridView.Item(DataGridView.Columns("시간").Index, i).Value & "시" & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("거래처").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("현장명").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("거래처담당자").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("입찰결과").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("필요서류").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("업무내용").Index, i).Value), _
                                                 FORE_COLOR(0).ToArgb, _
                                                 CStr(DataGridView.Item(DataGridView.Columns("업무구분").Index, i).Value & "을 확인하세요")) = Convert.ToString(DataGridView.Item(DataGridView.Columns("거래처").Index, i).Value)
                Else
                    MyCalendar.DATA_Schedule(CStr(DataGridView.Item(DataGridView.Columns("날짜").Index, i).Value), _
                                                 CStr(DataGridView.Item(DataGridView.Columns("담당자").Index, i).Value & " - " _
                                                      & DataGridView.Item(DataGridView.Columns("시간").Index, i).Value & "시" & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("거래처").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("현장명").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("현장담당자").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("필요서류").Index, i).Value & vbCrLf _
                                                      & DataGridView.Item(DataGridView.Columns("업무내용").Index, i).Value), _
                                                 FORE_COLOR(1).ToArgb, _
                                                 CStr(DataGridView.Item(DataGridView.Columns("업무구분").Index, i).Value & "을 확인하세요")) = Convert.ToString(DataGridView.Item(DataGridView.Columns("거래처").Index, i).Value)
                End If

            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Call DataGridView_DISP(0)

    End Sub

    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick

        Dim 등록번호 As String

        ' A RowIndex of -1 means the header was double-clicked, so nothing opens.
        If e.RowIndex < 0 OrElse DataGridView.CurrentRow Is Nothing Then Exit Sub
        등록번호 = CStr(DataGridView.Item(DataGridView.Columns("등록번호").Index, DataGridView.CurrentRow.Index).Value)

        ' Val turns a non-numeric 등록번호 into 0. The form opens non-modally, so this grid is not
        ' refreshed when it closes.
        Dim 입찰관리 As New frm_SA_BIDDING_Manager()
        입찰관리.CONNECT = CInt(Val(등록번호))
        입찰관리.Show()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SCHEDULE_DATA()

    End Sub

    Private Sub 화면재생성ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면재생성ToolStripMenuItem.Click

        SCHEDULE_DATA()

    End Sub

    ''' <summary>
    ''' Changing the person filter reloads the whole visible range, not the selected day.
    ''' </summary>
    Private Sub Cb담당자검색_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb담당자검색.SelectedIndexChanged

        SCHEDULE_DATA()

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the editor closes. The range is reloaded only if the editor reports
    ''' CHANGE_DATA.
    ''' </summary>
    Private Sub Day_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim 입찰관리 As New frm_SA_BIDDING_Manager()

        입찰관리.CONNECT_DATE = MyCalendar.SELECT_CLICK_DAY.Replace("-", "")
        입찰관리.ShowDialog()

        If 입찰관리.CHANGE_DATA = True Then
            Call DataGridView_DISP(0)
        End If

    End Sub

    ''' <summary>
    ''' Opens the editor non-modally for the clicked date. Unlike the day double-click, nothing
    ''' reloads afterward.
    ''' </summary>
    Private Sub 입찰일정등록ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 입찰일정등록ToolStripMenuItem.Click
        Dim 입찰관리 As New frm_SA_BIDDING_Manager()

        입찰관리.CONNECT_DATE = MyCalendar.SELECT_CLICK_DAY.Replace("-", "")
        입찰관리.Show()

    End Sub

End Class
