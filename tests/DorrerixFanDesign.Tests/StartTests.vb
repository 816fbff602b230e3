Imports System.Reflection

' The start and the jobs of the main window's first menus: login, users, usage log, upgrade list,
' department schedule calendar and its entry screen, through the forms' own handlers.
Public Class StartTests

    ''' <summary>
    ''' Searches nested containers as well, so controls inside panels or group boxes are found; if
    ''' no control has that name, indexing the empty array throws.
    ''' </summary>
    Private Shared Function Box(ByVal F As Form, ByVal NAME As String) As Control
        Return F.Controls.Find(NAME, True)(0)
    End Function

    <Fact>
    Public Sub Start_Workstation_LoadsSettingsOpensDesignScreenAndMenusFollowRights()
        TestDb.Fresh()
        ' Without the user right only the estimate right from Fresh is left, so the menu checks
        ' below show the rights at work.
        USER_REC.DB_USER = 0
        ' Both are cleared so the assertions prove the start itself loads them again.
        SYSTEM_DEF_DESIGN_REC = Nothing
        UNIT_DISP = Nothing
        Const KEY As String = "HKEY_CURRENT_USER\Software\태일송풍기\"
        ' The user's own value is kept, or "0" if it is missing, so Finally can put it back after
        ' the run sets it to 1.
        Dim OLD As Object = My.Computer.Registry.GetValue(KEY, "AUTODWG", "0")
        My.Computer.Registry.SetValue(KEY, "AUTODWG", "1")
        Dim F As New _MainForm
        Try
            F.Show()
            ' Showing the window must make it the global MainForm, not a second instance.
            Assert.Same(F, MainForm)
            ' Single throws unless the start opened exactly one MDI child.
            Assert.Equal("frm_MainForm", F.MdiChildren.Single().Name)
            Assert.NotNull(UNIT_DISP)
            Assert.Contains(SYSTEM_DEF_DESIGN_REC, Function(R) R.C_NAME = "_업무구분")
            Dim MENU As ToolStripItemCollection = F.Controls.OfType(Of MenuStrip)().Single().Items
            ' With DB_USER at 0 this menu must be hidden, not just disabled.
            Assert.False(MENU("기초정보ToolStripMenuItem").Available)
            Assert.True(CType(MENU("영업ToolStripMenuItem"), ToolStripMenuItem).DropDownItems("견적서관리ToolStripMenuItem").Available)
        Finally
            My.Computer.Registry.SetValue(KEY, "AUTODWG", OLD)
            ' The MDI child is closed before its parent is disposed.
            F.MdiChildren.Single().Close()
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Login_DisabledIdFourthFailurePasswordChangeAndRememberedId()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, PASSWORD, USER_NAME, USE_FLAG) VALUES ('off', 'pw', '정지', 0)")
        Using F As New frm_Login
            F.Show()
            Box(F, "tb_UserID").Text = "off"
            Box(F, "tb_PWD").Text = "pw"
            ' Answering clicks the default button of any message box, so the click cannot hang on
            ' a prompt.
            TestDb.Answering(Sub() CType(Box(F, "btn_LogIn"), Button).PerformClick())
            Assert.Equal("사용불가 아이디입니다.", Box(F, "msg").Text)
            Box(F, "tb_UserID").Text = "tester"
            Box(F, "tb_PWD").Text = "bad"
            ' With the disabled id these three wrong passwords make four failures, after which the
            ' login window is expected to hide.
            For I As Integer = 1 To 3
                TestDb.Answering(Sub() CType(Box(F, "btn_LogIn"), Button).PerformClick())
            Next
            Assert.False(F.Visible)
        End Using
        Using F As New frm_Login
            F.Show()
            ' With AUTODWG off, message boxes are shown and Answering must close them.
            AUTODWG = False
            ' The id is typed in capitals while the stored id is lowercase, so the login is
            ' expected to match ids regardless of case.
            Box(F, "tb_UserID").Text = "TESTER"
            Box(F, "tb_PWD").Text = "pw"
            Box(F, "PWD_CHANGE").Text = "new"
            TestDb.Answering(Sub() CType(Box(F, "BT_ChangePW"), Button).PerformClick())
            ' The new password was saved as "new" (checked below), yet "NEW" is expected to log
            ' in.
            Box(F, "tb_PWD").Text = "NEW"
            ' Called directly, so the check runs without the click handler's further steps.
            F.ID_PW_CONFIRM()
            Assert.True(F.LoginOk)
        End Using
        Assert.Equal("new", TestDb.Sql("SELECT PASSWORD FROM SYSTEM_USER_T WHERE USER_ID = 'tester'"))
        Using F As New frm_Login
            F.Show()
            ' A fresh login window is expected to offer the id exactly as it was last typed.
            Assert.Equal("TESTER", Box(F, "tb_UserID").Text)
            Assert.Equal(USER_REC.USER_NAME, Box(F, "tb_UserName").Text)
            ' An id typed while no name is shown is looked up when the box is left.
            TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, PASSWORD, USER_NAME, USE_FLAG) VALUES ('kim', 'pw', '김설계', 1)")
            Box(F, "tb_UserName").Text = ""
            Box(F, "tb_UserID").Text = "kim"
            ' OnLostFocus is protected, so it is invoked by reflection to raise LostFocus without
            ' moving real focus.
            GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box(F, "tb_UserID"), {EventArgs.Empty})
            Assert.Equal("김설계", Box(F, "tb_UserName").Text)
        End Using
    End Sub

    <Fact>
    Public Sub UserManager_ChangesAndDeletesTheSelectedUser()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, COMPANY, PASSWORD, USER_NAME, USE_FLAG) VALUES ('park', 'A사', 'pw', '박', 1)")
        Using F As New frm_User_Manager
            F.Show()
            ' Row 0 is expected to be park even though Fresh inserted tester first; setting the
            ' current cell makes the form fill its boxes from that row.
            F.DataGridView.CurrentCell = F.DataGridView.Rows(0).Cells(F.DataGridView.Columns("USER_ID").Index)
            Assert.Equal("park", F.USER_ID.Text)
            F.USER_NAME.Text = "박민수"
            ' The change must reach both the table and the grid row.
            F.DB수정등록.PerformClick()
            Assert.Equal("박민수", TestDb.Sql("SELECT USER_NAME FROM SYSTEM_USER_T WHERE USER_ID = 'park'"))
            Assert.Equal("박민수", F.DataGridView.Rows(0).Cells("USER_NAME").Value)
            F.DB삭제등록.PerformClick()
            ' Only tester's row is left.
            Assert.Equal(1, F.DataGridView.RowCount)
            Assert.Equal(0L, TestDb.Sql("SELECT COUNT(*) FROM SYSTEM_USER_T WHERE USER_ID = 'park'"))
        End Using
    End Sub

    <Fact>
    Public Sub UsageLog_DateRangeAndOrFilters_AndThisMonthWithoutFilter()
        TestDb.Fresh()
        ' Two 2020 entries with distinct users and types; with the current entry added below, each
        ' list holds two distinct values among three rows.
        TestDb.Sql("INSERT INTO SYSTEM_USER_LOGIN_T (LOG_DATE, USER_ID, LOG_TYPE) VALUES ('20200105090000', 'old', 'LOGIN'), ('20200220090000', 'tester', '사용자관리')")
        ' Writes the current login for the logged-in user, tester, dated now.
        USER_LOGIN_HST("LOGIN", "")
        Using F As New frm_LogSearch
            F.Show()
            Assert.Equal(2, F.LOG_TYPE.Items.Count)
            Assert.Equal(2, F.USER_ID.Items.Count)
            ' With no dates or filters, only this month is searched, so only the entry from
            ' USER_LOGIN_HST is found.
            F.bt검색.PerformClick()
            Assert.Equal(1, F.DataGridView.RowCount)
            F.TB시작일.Text = "20200101"
            F.TB종료일.Text = "20200131"
            ' January 2020 holds only old's login.
            F.bt검색.PerformClick()
            Assert.Equal("old", F.DataGridView.Rows(0).Cells("USER_ID").Value)
            Assert.Equal(1, F.DataGridView.RowCount)
            F.USER_ID.Text = "tester"
            ' Filters are joined by OR by default: old's January row plus tester's two rows make
            ' 3.
            F.bt검색.PerformClick()
            Assert.Equal(3, F.DataGridView.RowCount)
            ' With AND, a tester row inside January is needed and there is none.
            F.cbAND검색.Checked = True
            F.bt검색.PerformClick()
            Assert.Equal(0, F.DataGridView.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeManager_ListsFilesAndNewestLogFirst_RowGivesItsText()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO " & TABLE_SYSTEM_UPDATE_T & " (FILE_NAME, UPDATE_TYPE) VALUES ('a.zip', 'ALL')")
        ' DATE strings sort as numbers, so the February entry is the newest.
        TestDb.Sql("INSERT INTO " & TABLE_SYSTEM_UPDATE_LOG_T & " (FILE_NAME, 업데이트, DATE) VALUES ('a.zip', '첫판', '202001010000'), ('a.zip', '둘째판', '202002010000')")
        Using F As New frm_System_Update_Manager
            F.Show()
            Assert.Equal(1, F.DataGrid.RowCount)
            ' The newest log is listed first and its text fills the box.
            Assert.Equal("둘째판", F.TB_UPDATE.Text)
            ' Selecting the older row swaps the box to that row's text.
            F.DataGridView1.CurrentCell = F.DataGridView1.Rows(1).Cells("업데이트")
            Assert.Equal("첫판", F.TB_UPDATE.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleCalendar_EntriesOnTheirDaysInJobColour_FiltersDayClickMonthAndEntryScreen()
        TestDb.Fresh()
        SYSTEM_DEF_TABLE_T_INIT()
        _WINDOWS_COLOR_ = Nothing
        ' Entries are placed in the current month so they fall on the calendar as it opens.
        Dim YM As String = Format(Now, "yyyyMM")
        ' The "?" values go in order: number, job, start, end, project.
        Dim INS As String = "INSERT INTO MANAGER_SCHEDULE_T (SCHEDUL_NO, JOB_GUBUN, S_DATE, E_DATE, USER_NAME, CUSTOMER, PROJECT_NAME, CONTENTS) VALUES (?, ?, ?, ?, '시험자', '갑', ?, '')"
        ' The 10th to the 12th spans three days, hence three labels below.
        TestDb.Sql(INS, YM & "0001", "기술", YM & "10", YM & "12", "설치")
        TestDb.Sql(INS, YM & "0002", "영업", YM & "11", YM & "11", "견적")
        ' One that runs on past the shown weeks.
        TestDb.Sql(INS, YM & "0003", "기술", YM & "28", Format(Now.AddMonths(2), "yyyyMM") & "05", "정비")
        Using F As New frm_ScheduleManager
            F.Show()
            Dim CAL As SkyCalendar_NS.SkyCalendar = GetType(frm_ScheduleManager).GetField("MyCalendar", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
            ' Collects the visible entry labels beside the day labels; an entry's text is
            ' job-customer-project.
            Dim Shown = Function(TEXT As String) CAL.Label_Day(0).Parent.Controls.OfType(Of Label)().Where(Function(L) L.Visible And L.Text = TEXT).ToList()
            Assert.Equal(3, Shown("기술-갑-설치").Count)
            ' 기술 entries are drawn in red and 영업 entries in blue.
            Assert.Equal(Color.Red.ToArgb(), Shown("기술-갑-설치")(0).ForeColor.ToArgb())
            Assert.Equal(Color.Blue.ToArgb(), Shown("영업-갑-견적").Single().ForeColor.ToArgb())
            Assert.NotEmpty(Shown("기술-갑-정비"))

            ' Choosing a job hides the other jobs' entries; 전체 restores all of them.
            F.JOB_GUBUN.Text = "영업"
            Assert.Empty(Shown("기술-갑-설치"))
            Assert.Single(Shown("영업-갑-견적"))
            F.JOB_GUBUN.Text = "전체"

            ' Day labels carry a "yyyy-MM-dd" tag, which identifies the 11th of this month.
            Dim DAY11 As Label = CAL.Label_Day.First(Function(L) L.Tag.StartsWith(Format(Now, "yyyy-MM-") & "11"))
            CAL.Label_Day_Click(DAY11, EventArgs.Empty)
            ' Entry 0001 also covers the 11th, yet the grid is expected to list only 0002, which
            ' both starts and ends on that day.
            Assert.Equal(YM & "0002", CType(Box(F, "DataGridView"), DataGridView).Rows.Cast(Of DataGridViewRow).Single().Cells("SCHEDUL_NO").Value)

            ' Tag 1 shows another month, where the entry is absent; Tag 0 brings its month back.
            CAL.MonthYear_Click(New Button With {.Tag = 1}, EventArgs.Empty)
            Assert.Empty(Shown("영업-갑-견적"))
            CAL.MonthYear_Click(New Button With {.Tag = 0}, EventArgs.Empty)
            Assert.Single(Shown("영업-갑-견적"))

            ' 일정등록 opens the entry screen on the clicked day.
            Dim OPENED As String = ""
            ' PerformClick returns only once the entry screen is closed, so a timer polls the open
            ' forms, records the start date and closes the screen.
            Using T As New Timer With {.Interval = 200}
                AddHandler T.Tick, Sub()
                                       Dim E = Application.OpenForms.OfType(Of frm_Schedule_Manager_Input)().FirstOrDefault()
                                       If E Is Nothing Then Return
                                       T.Stop() : OPENED = E.S_DATE.Value.ToString("yyyyMMdd") : E.Close()
                                   End Sub
                T.Start()
                F.BT_SCHEDULE.PerformClick()
            End Using
            ' The entry screen must open on the 11th, the day clicked earlier.
            Assert.Equal(YM & "11", OPENED)
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleEntry_NewNumbersChangeSearchDelete()
        TestDb.Fresh()
        SYSTEM_DEF_TABLE_T_INIT()
        Using F As New frm_Schedule_Manager_Input
            F.Show()
            F.JOB_GUBUN.Text = "기술"
            F.USER_NAME.Text = "시험자"
            F.S_DATE.Value = New Date(2026, 3, 30)
            F.E_DATE.Value = New Date(2026, 4, 2)
            F.PROJECT_NAME.Text = "현장"
            TestDb.Answering(Sub() F.btADD.PerformClick())
            ' New numbers are this month plus a four-digit sequence, so the second save gets 0002.
            TestDb.Answering(Sub() F.btADD.PerformClick())
            Dim NO As String = Format(Now, "yyyyMM") & "0002"
            Assert.Equal(NO, F.SCHEDUL_NO.Text)
            ' Dates are stored as yyyyMMdd text; || concatenates in SQLite.
            Assert.Equal("기술/20260330/20260402/시험자/현장", TestDb.Sql("SELECT JOB_GUBUN || '/' || S_DATE || '/' || E_DATE || '/' || USER_NAME || '/' || PROJECT_NAME FROM MANAGER_SCHEDULE_T WHERE SCHEDUL_NO = ?", NO))
            ' The flag is expected to be set after a save.
            Assert.True(F.CHANGE_DATA)

            F.CONTENTS.Text = "변경"
            TestDb.Answering(Sub() F.BT_UPDATE.PerformClick())
            Assert.Equal("변경", TestDb.Sql("SELECT CONTENTS FROM MANAGER_SCHEDULE_T WHERE SCHEDUL_NO = ?", NO))

            ' Searching by this number loads the entry back, with its start date shown as
            ' yyyy-MM-dd.
            F.SCHEDUL_NO_SEARCH = NO
            F.bt검색.PerformClick()
            Assert.Equal(1, F.DataGridView.RowCount)
            Assert.Equal("2026-03-30", F.S_DATE.Text)
            TestDb.Answering(Sub() F.BTN_DELETE.PerformClick())
            ' Deleting 0002 leaves 0001 from the first save.
            Assert.Equal(1L, TestDb.Sql("SELECT COUNT(*) FROM MANAGER_SCHEDULE_T"))

            ' With no user names to list, the contracts' sales staff are offered after 전체.
            TestDb.Sql("UPDATE SYSTEM_USER_T SET USER_NAME = ''")
            TestDb.Sql("INSERT INTO SALE_PROJECT_View (계약번호, 담당자) VALUES ('C-1', '김영업')")
            TestDb.Sql("INSERT INTO SALE_PROJECT_ITEM_View (계약번호, 제조번호) VALUES ('C-1', 'M-1')")
            ' True asks for 전체 ahead of the names.
            LOAD_COMBO_BOX_TABLE(F.USER_NAME_검색, TABLE_SYSTEM_USER_T, "USER_NAME", True)
            Assert.Equal({"전체", "김영업"}, F.USER_NAME_검색.Items.Cast(Of String))
        End Using
    End Sub

End Class
