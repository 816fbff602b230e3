' The database stand-in (stubs/OleDb) through the jobs' own SQL: the T-SQL rewrite rules and "?"
' bound by position whatever their names, on a fresh database made from the schema.
Public Class DatabaseTests

    ''' <summary>
    ''' The user is stored as 'admin' and logs in as 'ADMIN', so the lookup ignores case. An unknown
    ''' id and a wrong password each leave their own text in msg.
    ''' </summary>
    <Fact>
    Public Sub Login_ReadsItsUserWithoutCase_AndGivesTheScreensMessages()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO SYSTEM_USER_T (USER_ID, COMPANY, PASSWORD, USER_NAME, USE_FLAG, JOB_GUBUN, DB_USER, DB_ESTIMATE) VALUES ('admin', '태일송풍기', 'secret', '관리자', 1, 1, 1, 0)")
        Using F As New frm_Login
            ' The login screen's boxes are private: found by name.
            Dim Box = Function(NAME As String) F.Controls.Find(NAME, True)(0)
            Box("tb_UserID").Text = "nobody"
            F.ID_PW_CONFIRM()
            Assert.Equal("아이디가 없습니다.", Box("msg").Text)
            Box("tb_UserID").Text = "ADMIN"
            Box("tb_PWD").Text = "wrong"
            F.ID_PW_CONFIRM()
            Assert.Equal("암호를 다시 입력하세요.", Box("msg").Text)
            Box("tb_PWD").Text = "secret"
            F.ID_PW_CONFIRM()
            Assert.True(F.LoginOk)
            Assert.Equal("관리자", USER_REC.USER_NAME)
            Assert.Equal(_사용자구분.태일, USER_REC.USER_GUBUN)
            ' A successful login writes a LOGIN row for the user.
            Assert.Equal("LOGIN", TestDb.Sql("SELECT LOG_TYPE FROM SYSTEM_USER_LOGIN_T WHERE USER_ID = 'admin'"))
        End Using
    End Sub

    ''' <summary>
    ''' A fresh database lists one user, and DB신규등록 adds a second.
    ''' </summary>
    <Fact>
    Public Sub UserManager_AddsAUser_ValuesBoundInOrder()
        TestDb.Fresh()
        Using F As New frm_User_Manager
            F.Show()
            Assert.Equal(1, F.DataGridView.RowCount)
            F.USER_ID.Text = "lee"
            F.PASSWORD.Text = "pw2"
            F.COMPANY.Text = "태일송풍기"
            F.USER_NAME.Text = "이영희"
            F.POSITION.Text = "과장"
            F.MAIL_ADDR.Text = "lee@example.com"
            F.USE_FLAG.Checked = True
            F.DB신규등록.PerformClick()
            Assert.Equal(2, F.DataGridView.RowCount)
        End Using
        ' The concatenated columns come back in the order the fields were typed, so each "?" was
        ' bound by position. The checked USE_FLAG is stored as 1.
        Assert.Equal("이영희/과장/pw2/lee@example.com/1", TestDb.Sql("SELECT USER_NAME || '/' || POSITION || '/' || PASSWORD || '/' || MAIL_ADDR || '/' || USE_FLAG FROM SYSTEM_USER_T WHERE USER_ID = 'lee'"))
    End Sub

    <Fact>
    Public Sub CatalogPerformanceTable_Top1SubSelects_GiveOneValuePerPressure()
        TestDb.Fresh()
        ' The first two rows are identical, so the Top 1 sub-selects must give a single 49.2 for
        ' pressure 50 at flow 100.
        For Each ROW As Double() In {New Double() {100, 50, 49.2}, New Double() {100, 50, 49.2}, New Double() {100, 100, 98}, New Double() {200, 50, 50}}
            TestDb.Sql("INSERT INTO AMCA_CATALOG_CHART_T (CAT_NO, CMM, MMAQ, MMAQ_REAL, BHP, RPM, PWL, SPL) VALUES ('2401001', ?, ?, ?, 5, 900, 80, 70)", ROW(0), ROW(1), ROW(2))
        Next
        Using F As New frm_QA_AMCA_CATALOG
            F.TB_CAT_NO.Text = "2401001"
            F.TB_LIST_MMAQ.Text = "50,100"
            F.VIEW_성능표_DISPLAY()
            Assert.Equal(49.2, CDbl(F.DataGrid_SHEET_T.Item("MMAQ0", 0).Value), 6)
            Assert.Equal("전체 = 3/4" & vbCrLf & "정상 = 1" & vbCrLf & "RED = 1" & vbCrLf & "YELLOW = 1", F.LBL_CNT.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProjectBrowser_UserList_JoinsNameAndPositionAsText()
        TestDb.Fresh()
        TestDb.Sql("INSERT INTO FAN_PRJ_DESIGN_T (PRJ_NO, USER_ID) VALUES ('2401010001', 'TESTER')")
        Using F As New frm_MainProject
            F.LOAD_USER_LIST()
            ' The list holds two entries; the second joins the user's name and position with a
            ' space.
            Assert.Equal(2, F.SEARCH_USER_ID.Items.Count)
            Assert.Equal("시험자 대리", F.SEARCH_USER_ID.Items(1).Name)
        End Using
    End Sub

End Class
