Imports System.IO

''' <summary>
''' Every test starts here: the program's server and project connections (MY_CON, PJ_CON) point at
''' fresh SQLite files made from the schema, AUTODWG keeps MY_MSG_BOX silent, and USER_REC is a
''' logged-in 태일 user with the user and estimate rights, as the login leaves it.
''' </summary>
Friend Module TestDb

    Friend Sub Fresh()
        MY_CON = Open(MY_CON, "server")
        PJ_CON = Open(PJ_CON, "project")
        AUTODWG = True
        ' The screens read the grid-line tables once into module arrays (Nothing means unread).
        GRID_LINE_정압 = Nothing
        USER_REC = New USER_T_DEFINE With {.USER_GUBUN = _사용자구분.태일, .COMPANY = "태일송풍기", .USER_ID = "tester",
            .PASSWORD = "pw", .USER_NAME = "시험자", .POSITION = "대리", .DEPT_NAME = "설계", .USE_FLAG = 1, .DB_USER = 1,
            .DB_ESTIMATE = 1, .담당구분 = _담당자구분.전체}
        With USER_REC
            Sql("INSERT INTO SYSTEM_USER_T (USER_ID, COMPANY, PASSWORD, USER_NAME, POSITION, DEPT_NAME, USE_FLAG, JOB_GUBUN, DB_USER, DB_ESTIMATE) VALUES (?, ?, ?, ?, ?, ?, 1, 0, 1, 1)",
                .USER_ID, .COMPANY, .PASSWORD, .USER_NAME, .POSITION, .DEPT_NAME)
        End With
    End Sub

    ''' <summary>
    ''' Runs SQL on the server database (MY_CON) with the values for its "?" in order and returns the
    ''' first column of the first row. Tests cannot name the OleDb classes: System.Data has classes of
    ''' the same names, so the name is ambiguous outside the program.
    ''' </summary>
    Friend Function Sql(ByVal SQL_TEXT As String, ParamArray VALUES() As Object) As Object
        Dim CMD As Object = MY_CON.CreateCommand()
        CMD.CommandText = SQL_TEXT
        For Each V As Object In VALUES
            CMD.Parameters.AddWithValue("?", V)
        Next
        Return CMD.ExecuteScalar()
    End Function

    ''' <summary>Closes the old connection and opens one (of the program's class) on a new file, which the schema fills.</summary>
    Private Function Open(ByVal OLD As Object, ByVal NAME As String) As Object
        If OLD IsNot Nothing Then OLD.Close()
        Dim FILE As String = Path.Combine(Path.GetTempPath(), "dorrerix_test_" & Process.GetCurrentProcess().Id & "_" & NAME & ".db")
        IO.File.Delete(FILE)
        Dim CON As Object = Activator.CreateInstance(GetType(DataBase_Control).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Data Source=" & FILE)
        CON.Open()
        Return CON
    End Function

    ' Runs ACT while a timer presses the default button of any message box; returns how many it met.
    Friend Function Answering(ByVal ACT As Action) As Integer
        Dim T As New Timer With {.Interval = 200}
        Dim BOXES As Integer = 0
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If F.Modal AndAlso F.AcceptButton IsNot Nothing Then BOXES += 1 : F.AcceptButton.PerformClick() : Exit For
                               Next
                           End Sub
        T.Start()
        Try
            ACT()
        Finally
            T.Dispose()
        End Try
        Return BOXES
    End Function

End Module
