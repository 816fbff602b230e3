''' <summary>
''' Lists the rows of an update table and of an update log in two grids, uploads the files of the
''' selected update rows over FTP, stamps each uploaded row with a version string and the note in
''' TB_UPDATE, writes one log row per batch, and can email the note. GRID_INIT loads both tables on
''' form load and again after an upload, so the new stamps and the log entry show up.
''' BTN_UPDATE_Click builds DATE_STR, and SendMail_Update then sends it as the version, so mail is
''' only sent from within the same click. TB_UPDATE is shared: selecting a log row copies its note
''' into the box, and an upload writes that text back into the rows, the log and the mail.
''' </summary>
Public Class frm_System_Update_Manager
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    ''' <summary>
    ''' Slot 0 holds the update table bound to DataGrid, and slot 1 holds the log bound to
    ''' DataGridView1.
    ''' </summary>
    Private _table(1) As DataTable
    Dim FILE_DIR As String
    Dim FILE_NAME As String
    ''' <summary>
    ''' Rewritten by each upload to date digits plus HHMM, and read by SendMail_Update as the
    ''' version.
    ''' </summary>
    Dim DATE_STR As String = Now.ToString

    Sub GRID_INIT()
        Dim A As Integer = 0
        Dim Q As String = "SELECT   * FROM " & TABLE_SYSTEM_UPDATE_T & " "
        _table(0) = New DataTable
        d_Adapter = New OleDb.OleDbDataAdapter(Q, SQL_CON)
        _table(0).Locale = System.Globalization.CultureInfo.InvariantCulture
        _table(0).Clear()
        d_Adapter.Fill(_table(0))
        DataGrid.DataSource = _table(0)

        ' Sorting by idx descending puts the newest log entry at the top of DataGridView1.
        Q = "SELECT   * FROM " & TABLE_SYSTEM_UPDATE_LOG_T & " order by idx desc"
        _table(1) = New DataTable
        d_Adapter = New OleDb.OleDbDataAdapter(Q, SQL_CON)
        _table(1).Locale = System.Globalization.CultureInfo.InvariantCulture
        _table(1).Clear()
        d_Adapter.Fill(_table(1))
        DataGridView1.DataSource = _table(1)


    End Sub
    Private Sub AHU_업데이트_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _table(0) = New DataTable
        _table(1) = New DataTable
        GRID_INIT()
    End Sub

    Private Sub BTN_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UPDATE.Click
        ' Any runtime error jumps to L0 and is reported there. Rows uploaded before the error keep
        ' their stamps, but no log row is written.
        On Error GoTo L0
        Dim LOCAL_PATH As String, SERVER_PATH As String, SERVER_FILE As String, TOTAL_UPDATE As String = ""
        Dim IDX As String, The_File_Size As String
        Dim FTP As New FTPclient(FTPSITE, FTP_USER, FTP_PW)
        LOCAL_PATH = Application.StartupPath
        SERVER_PATH = Application.StartupPath
        SERVER_FILE = Application.StartupPath
        The_File_Size = Application.StartupPath
        Dim SQL_Q As String
        Dim I As Integer
        Dim DATE_INT2 As Integer
        Dim SH As String
        Dim H As Integer, M As Integer

        Dim 플롯파일_있음 As Boolean = False

        DATE_STR = Now.ToString
        ' The first eight characters left after removing hyphens are the date digits only when the
        ' culture writes the date as year-month-day with hyphens.
        DATE_STR = DATE_STR.Replace("-", "")

        ' The stamp uses the time one minute earlier: 14:37 gives 1436, and 10:00 gives 0959. At
        ' 00:00 the hour goes to -1 and is clamped to 0000, so the date part is not rolled back.
        M = Now.Minute
        H = Now.Hour
        If M = 0 Then
            H = H - 1
            M = 59
            If H < 0 Then
                H = 0
                M = 0
            End If
        Else
            M = M - 1
        End If
        DATE_STR = DATE_STR.Substring(0, 8) & IIf(H < 10, "0" & CStr(H), H) & IIf(M < 10, "0" & CStr(M), M)

        SQL_Q = ""
        IDX = ""
        SH = ""
        ' For each selected row, IDX, FILE_DIR and LOCAL_FILE name the local file. SERVER_PATH
        ' starts as the FILE_NAME column, and The_File_Size holds the FULL_NAME column, which is
        ' later used as a server path prefix.
        For I = 0 To DataGrid.SelectedRows.Count - 1
            Grid_Data(IDX, DataGrid, "IDX", DataGrid.SelectedRows(I).Index)
            Grid_Data(FILE_DIR, DataGrid, "FILE_DIR", DataGrid.SelectedRows(I).Index)
            Grid_Data(FILE_NAME, DataGrid, "LOCAL_FILE", DataGrid.SelectedRows(I).Index)
            Grid_Data(SERVER_PATH, DataGrid, "FILE_NAME", DataGrid.SelectedRows(I).Index)
            Grid_Data(The_File_Size, DataGrid, "FULL_NAME", DataGrid.SelectedRows(I).Index)

            SERVER_FILE = SERVER_PATH
            ' SH is overwritten on each pass, so the log note only carries the last row's IDX=name
            ' pair.
            SH = vbCrLf & IDX & "=" & FILE_NAME
            ' Builds the newline-separated list of local file names that goes into the log row and
            ' the success message.
            If TOTAL_UPDATE <> "" Then TOTAL_UPDATE = TOTAL_UPDATE & vbCrLf
            TOTAL_UPDATE = TOTAL_UPDATE & FILE_NAME


            DATE_INT2 = DataGrid.SelectedRows(I).Index


            ' The two named zip files are taken, compared case-insensitively, from the upper-cased
            ' startup path with DEBUG replaced by RELEASE. Other files join the startup path,
            ' FILE_DIR and FILE_NAME with no separator added, so FILE_DIR must carry its own
            ' backslashes.
            If UCase(SERVER_PATH) = UCase("_Dorrerix_Fan_Design.zip") Or UCase(SERVER_PATH) = UCase("_Dorrerix_Fan_Design_user.zip") Then
                LOCAL_PATH = UCase(Application.StartupPath).Replace("DEBUG", "RELEASE") & "\" & FILE_NAME
                플롯파일_있음 = True
            Else
                LOCAL_PATH = Application.StartupPath & FILE_DIR & FILE_NAME
            End If
            
            SERVER_PATH = The_File_Size & SERVER_PATH

            ' On a failed upload the handler exits at once: earlier rows stay stamped, and no log
            ' row, grid refresh or mail follows.
            If FTP.Upload(LOCAL_PATH, SERVER_PATH) Then
                ' OleDb binds ? markers by position, so the AddWithValue calls must stay in DATE,
                ' UPDATE_, IDX order.
                SQL_Q = "UPDATE " & TABLE_SYSTEM_UPDATE_T & _
                        "  SET [DATE] = ?, [UPDATE_] = ? where [IDX] = ?"
                Dim SQL2 As New OleDb.OleDbCommand(SQL_Q, SQL_CON)
                SQL2.Parameters.AddWithValue("@DATE", DATE_STR)
                SQL2.Parameters.AddWithValue("@UPDATE_", TB_UPDATE.Text)
                SQL2.Parameters.AddWithValue("@IDX", IDX)
                SQL2.ExecuteNonQuery()
            Else
                MY_MSG_BOX(SERVER_PATH & vbCrLf & "FTP UPLOAD 실패")
                Exit Sub
            End If

        Next

        ' One log row covers the whole batch. If no rows were selected, the loop is skipped and a
        ' row with an empty file list is still inserted.
        SQL_Q = "INSERT INTO " & TABLE_SYSTEM_UPDATE_LOG_T & _
                "  ([FILE_NAME],[업데이트],[DATE]" & ") VALUES (?, ?, ?)"

        Dim SQL As New OleDb.OleDbCommand(SQL_Q, SQL_CON)
        SQL.Parameters.AddWithValue("@FILE_NAME", TOTAL_UPDATE)
        SQL.Parameters.AddWithValue("@UPDATE", TB_UPDATE.Text & vbCrLf & SH)
        SQL.Parameters.AddWithValue("@DATE", DATE_STR)
        SQL.ExecuteNonQuery()
        ' Reloads both grids so they show the new stamps and the new log entry.
        GRID_INIT()
        If 메일.Checked Then
            ' SendMail_Update reports its own errors, so a mail failure still ends with the upload
            ' success message.
            SendMail_Update()
        End If

' Reached both by a jump on error and by normal fall-through; a nonzero Err.Number marks the error
' case.
L0:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "BTN_UPDATE_Click error")
            Exit Sub
        End If

        MY_MSG_BOX("업로드 성공" & vbCrLf & TOTAL_UPDATE)
    End Sub
    ''' <summary>
    ''' Sends the same body twice: first to the fixed recipient through the array overload, then as
    ''' a copy to the sender address through the string overload. It stops at the first send that
    ''' returns an error text.
    ''' </summary>
    Public Sub SendMail_Update()
        On Error GoTo L0
        Dim FROM_Addr As String, TITLE As String, CONTENTS As String
        Dim BCC_ADDR As String
        Dim Mailing As String
        Dim FROM_name As String
        Dim 수신1 As String = "manager@client.example"

        FROM_Addr = "support@vendor.example"
        TITLE = "시스템을 업그레이드 하였습니다.(샘플소프트-김철수)"
        BCC_ADDR = ""
        FROM_name = ""
        CONTENTS = vbCrLf

        ' The version shown is DATE_STR, which is only meaningful after BTN_UPDATE_Click has set
        ' it.
        CONTENTS = CONTENTS & "" & vbCrLf & "버전 : " & DATE_STR

        CONTENTS = CONTENTS & "" & vbCrLf & "업그레이드내용"
        CONTENTS = CONTENTS & "" & vbCrLf & TB_UPDATE.Text
        CONTENTS = CONTENTS & "" & vbCrLf
        CONTENTS = CONTENTS & "" & vbCrLf & "* 내용을 확인하신후 회신 바랍니다."
        CONTENTS = CONTENTS & "" & vbCrLf
        CONTENTS = CONTENTS & "" & vbCrLf & "감사합니다."
        CONTENTS = CONTENTS & "" & vbCrLf

        CONTENTS = CONTENTS & "" & vbCrLf & "<컨설팅사업부>"
        CONTENTS = CONTENTS & "" & vbCrLf & " 김철수 팀장"
        CONTENTS = CONTENTS & "" & vbCrLf & " 전 화 / FAX : 000 - 000 - 0000"
        CONTENTS = CONTENTS & "" & vbCrLf & " 핸드폰: 010-0000-0000"
        CONTENTS = CONTENTS & "" & vbCrLf & " support@vendor.example"
        ' ReDim drops any earlier entries and leaves exactly one recipient.
        ReDim UPDATE_MAIL_ADDR(0)
        UPDATE_MAIL_ADDR(0) = 수신1

        Mailing = Mail_Send(FROM_Addr, UPDATE_MAIL_ADDR, TITLE, CONTENTS, Nothing, SMTP_SERVER, SMTP_PORT, BCC_ADDR)
        If Mailing <> "" Then
            MY_MSG_BOX("메일오류." & vbCrLf & Mailing)
            Exit Sub
        End If

        TITLE = "시스템 업그레이드(한빛송풍기)"
        ' The string overload is picked here because FROM_Addr is a single String.
        Mailing = Mail_Send(FROM_Addr, FROM_Addr, TITLE, CONTENTS, Nothing, SMTP_SERVER, SMTP_PORT, BCC_ADDR)
        If Mailing <> "" Then
            MY_MSG_BOX("메일오류." & vbCrLf & Mailing)
            Exit Sub
        End If

        MY_MSG_BOX("메일을 성공적으로 보냈습니다.")
L0:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Copies the note column of DataGridView1 into TB_UPDATE, passing -1 as the row argument,
        ' so a past note can be reused.
        Grid_Data(TB_UPDATE.Text, DataGridView1, "업데이트", -1)
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' The RowCount check skips the copy when the log grid is empty.
        If DataGridView1.RowCount > 0 Then Grid_Data(TB_UPDATE.Text, DataGridView1, "업데이트", -1)
    End Sub

    ''' <summary>
    ''' Returns an empty string on success and otherwise a message. A Nothing recipient array
    ''' returns the prompt text without sending, and every address is trimmed before it is added.
    ''' </summary>
    Public Function Mail_Send(ByVal From_Address As String, ByVal To_Address() As String, ByVal Subject As String, ByVal MailBody As String, Optional ByVal AttachFileName() As String = Nothing, Optional ByVal SMTP_SERVER As String = "mail.vendor.example", Optional ByVal SMTP_PORT As String = "777", Optional ByVal BCC_Address As String = "") As String
        On Error GoTo L0
        If To_Address Is Nothing Then
            Mail_Send = "받을주소를 입력하세요."
            Exit Function
        End If
        Dim I As Integer
        Dim Message As New System.Net.Mail.MailMessage
        Message.From = New System.Net.Mail.MailAddress(From_Address.Trim)
        Dim Client As System.Net.Mail.SmtpClient
        For I = 0 To To_Address.GetUpperBound(0)
            Message.To.Add(To_Address(I).Trim)
        Next
        If BCC_Address <> "" Then
            Message.Bcc.Add(BCC_Address)
        End If
        Message.Subject = Subject
        Message.Body = MailBody
        Message.Priority = System.Net.Mail.MailPriority.Normal
        If AttachFileName IsNot Nothing Then
            For I = 0 To AttachFileName.GetUpperBound(0)
                Message.Attachments.Add(New System.Net.Mail.Attachment(AttachFileName(I)))
            Next
        End If
        Client = New System.Net.Mail.SmtpClient(SMTP_SERVER)
        ' A non-numeric port string makes CInt raise an error, which L0 turns into the returned
        ' message.
        Client.Port = CInt(SMTP_PORT)
        Client.Send(Message)
        ' The attachments are disposed after Send to release their files, and Clear empties the
        ' collection before the client is disposed.
        If AttachFileName IsNot Nothing Then
            For I = 0 To AttachFileName.GetUpperBound(0)
                Message.Attachments(I).Dispose()
            Next
        End If
        Message.Attachments.Clear()
        Client.Dispose()
' On error the function name is assigned the message and the function exits; otherwise it falls
' through to return the empty string.
L0:
        If Err.Number <> 0 Then
            Mail_Send = "메일송신오류:" & Err.Description
            Exit Function
        End If
        Mail_Send = ""
    End Function

    ''' <summary>
    ''' Same flow as the array overload, but for a single address, which is added without trimming.
    ''' </summary>
    Public Function Mail_Send(ByVal From_Address As String, ByVal To_Address As String, ByVal Subject As String, ByVal MailBody As String, Optional ByVal AttachFileName() As String = Nothing, Optional ByVal SMTP_SERVER As String = "mail.vendor.example", Optional ByVal SMTP_PORT As String = "777", Optional ByVal BCC_Address As String = "") As String
        On Error GoTo L0
        ' In VB, a Nothing string compares equal to "", so Nothing also returns the prompt text.
        If To_Address = "" Then
            Mail_Send = "받을주소를 입력하세요."
            Exit Function
        End If
        Dim I As Integer
        Dim Message As New System.Net.Mail.MailMessage
        Message.From = New System.Net.Mail.MailAddress(From_Address.Trim)
        Message.To.Add(To_Address)
        If BCC_Address <> "" Then
            Message.Bcc.Add(BCC_Address)
        End If
        Message.Subject = Subject
        Message.Body = MailBody
        Message.Priority = System.Net.Mail.MailPriority.Normal
        Dim Client As System.Net.Mail.SmtpClient
        If AttachFileName IsNot Nothing Then
            Dim Attach As System.Net.Mail.Attachment
            For I = 0 To AttachFileName.GetUpperBound(0)
                Attach = New System.Net.Mail.Attachment(AttachFileName(I))
                Message.Attachments.Add(Attach)
            Next
        End If
        Client = New System.Net.Mail.SmtpClient(SMTP_SERVER)
        Client.Port = CInt(SMTP_PORT)
        Client.Send(Message)
        If AttachFileName IsNot Nothing Then
            For I = 0 To AttachFileName.GetUpperBound(0)
                Message.Attachments(I).Dispose()
            Next
        End If
        Message.Attachments.Clear()
        Client.Dispose()
L0:
        If Err.Number <> 0 Then
            Mail_Send = "메일송신오류:" & Err.Description
            Exit Function
        End If
        Mail_Send = ""
    End Function
End Class
