''' <summary>
''' Handles user sign-in by checking the typed ID and password against a user record that
''' READ_USER_REC loads into the shared USER_REC. On success it sets LoginOk, saves the ID in the
''' registry, records a login history entry and closes the form. Each failure adds to Login_Cnt, and
''' the login button closes the form once that count passes three. The same form also changes a
''' password, but only after the current one has been verified against a freshly read record.
''' </summary>
Public Class frm_Login
    ''' <summary>
    ''' Stays False unless ID_PW_CONFIRM passes all its checks, and remains readable after the form
    ''' closes.
    ''' </summary>
    Public LoginOk As Boolean = False
    Public Login_Cnt As Integer = 0

    '''''''''''''''''''  2012.04.30 '''''''''''''''''''''''''''
    '' 사용자 로그온

    Private Sub frm_Login_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.cbTest.Visible = False
        ' Pre-fills the ID that ID_PW_CONFIRM saved after the last successful login.
        Me.tb_UserID.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\태일송풍기\", "UserID", "")
        ' A missing value defaults to "0" and gives False, while any nonzero number turns AUTODWG
        ' on.
        AUTODWG = IIf(Val(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\태일송풍기\", "AUTODWG", "0")) = 0, False, True)
        If Me.tb_UserID.Text <> "" Then Call USER_ID_INPUT()
    End Sub

    ''' <summary>
    ''' Guards against re-entry, because the focus changes inside USER_ID_INPUT can raise
    ''' tb_UserID.LostFocus, which calls USER_ID_INPUT again.
    ''' </summary>
    Dim CHANGING As Boolean = False
    Sub USER_ID_INPUT()
        If CHANGING = True Then Exit Sub
        CHANGING = True

        READ_USER_REC(Me.tb_UserID.Text)
        ' IDs are compared ignoring case, so "abc" typed finds record "ABC", and the record must
        ' also have USE_FLAG = 1.
        If UCase(USER_REC.USER_ID) = UCase(Me.tb_UserID.Text) And USER_REC.USE_FLAG = 1 Then
            Me.tb_UserName.Text = USER_REC.USER_NAME
            Me.tb_PWD.Focus()
        Else
            Me.tb_UserID.Focus()
        End If
        CHANGING = False
    End Sub

    Private Sub tb_UserID_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tb_UserID.LostFocus
        If Me.tb_UserID.Text = "" Then
            ' An empty ID skips the lookup entirely.
            Me.tb_UserName.Focus()
        Else
            Call USER_ID_INPUT()
        End If
    End Sub

    Private Sub tb_UserID_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tb_UserID.KeyUp
        If e.KeyCode = Keys.Enter Then
            Call USER_ID_INPUT()
        End If
    End Sub

    Public Sub ID_PW_CONFIRM()
        READ_USER_REC(Me.tb_UserID.Text)
        ' Both ID and password are compared ignoring case, so "Pw" matches a stored "pW".
        If UCase(USER_REC.USER_ID) = UCase(Me.tb_UserID.Text) And UCase(USER_REC.PASSWORD) = UCase(Me.tb_PWD.Text) And USER_REC.USE_FLAG = 1 Then
            LoginOk = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\태일송풍기\", "UserID", Me.tb_UserID.Text)
            USER_LOGIN_HST("LOGIN", "")
            Me.Close()
        ElseIf UCase(USER_REC.USER_ID) <> UCase(Me.tb_UserID.Text) Or UCase(USER_REC.USER_ID) = "" Then
            Me.msg.Text = "아이디가 없습니다."
            Me.tb_UserID.Focus()
            Login_Cnt = Login_Cnt + 1
        ElseIf UCase(USER_REC.USER_ID) = UCase(Me.tb_UserID.Text) Then
            If USER_REC.USE_FLAG = 0 Then
                Me.msg.Text = "사용불가 아이디입니다."
                Me.tb_UserID.Focus()
                Login_Cnt = Login_Cnt + 1
            Else
                If UCase(USER_REC.PASSWORD) <> UCase(Me.tb_PWD.Text) Then
                    '------20151008 수정 msgbox 제거
                    Me.msg.Text = "암호를 다시 입력하세요."
                    Login_Cnt = Login_Cnt + 1
                End If
            End If

        End If
    End Sub

    Private Sub tb_PWD_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tb_PWD.KeyUp
        If e.KeyCode = Keys.Enter Then
            Call ID_PW_CONFIRM()
        End If
    End Sub

    Private Sub btn_LogIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_LogIn.Click
        Call ID_PW_CONFIRM()
        ' The count is checked only after a click. For example, a fourth failure makes Login_Cnt 4
        ' and closes the form.
        If Login_Cnt > 3 Then
            MY_MSG_BOX("로그인횟수 3회이상 실패!!" & vbCrLf & "종료합니다.")
            Me.Close()
        End If
    End Sub

    Private Sub btClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btClose.Click
        If MY_MSG_BOX("로그인을 취소하겠습니까?", vbYesNo) = vbYes Then
            Me.Close()
        End If
    End Sub


    '''' 20161105 PWD 변경.
    Private Sub BT_ChangePW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_ChangePW.Click
        ' Each empty field stops the change before any database read.
        If Me.tb_UserID.Text = "" Then
            MY_MSG_BOX("아이디를 입력하세요.") : Me.tb_UserID.Focus() : Exit Sub
        ElseIf Me.tb_PWD.Text = "" Then
            MY_MSG_BOX("암호를 입력하세요.") : Me.tb_PWD.Focus() : Exit Sub
        ElseIf Me.PWD_CHANGE.Text = "" Then
            MY_MSG_BOX("변경할 암호를 입력하세요.") : Exit Sub
        ElseIf UCase(Me.tb_PWD.Text) = UCase(Me.PWD_CHANGE.Text) Then
            MY_MSG_BOX("변경할 암호는 다르게 입려하세요.") : Me.PWD_CHANGE.Focus() : Exit Sub
        End If
        ' Re-reads the record so that the UPDATE targets the USER_REC.USER_ID belonging to this
        ' ID.
        READ_USER_REC(Me.tb_UserID.Text)
        If UCase(USER_REC.USER_ID) <> UCase(Me.tb_UserID.Text) Or USER_REC.USE_FLAG = 0 Then
            MY_MSG_BOX("사용가능한 아이디를 입력하세요.")
            Me.tb_UserID.Focus()
            Exit Sub
        Else
            If UCase(Me.tb_PWD.Text) = UCase(USER_REC.PASSWORD) Then
                If MY_MSG_BOX("암호를 변경하시겠습니까?", vbYesNo) = vbYes Then Call USER_PASSWORD_CHANGE()
            Else
                MY_MSG_BOX("암호를 다시 입력하세요.") : Me.tb_PWD.Focus()
            End If
        End If
    End Sub

    Function USER_PASSWORD_CHANGE() As Boolean
        ' Success also falls through to the err label, where Err.Number is 0, so the function
        ' returns True.
        On Error GoTo err

        Dim STR_SQL As String
        Dim SQL_COMM As OleDb.OleDbCommand

        STR_SQL = "UPDATE " & TABLE_SYSTEM_USER_T & "  SET "
        STR_SQL = STR_SQL & vbCrLf & "PASSWORD = ?"
        STR_SQL = STR_SQL & vbCrLf & " WHERE USER_ID = ? "

        ' The OleDb "?" markers bind by position, so PASSWORD must be added before USER_ID.
        SQL_COMM = New OleDb.OleDbCommand(STR_SQL, SQL_CON())
        SQL_COMM.Parameters.AddWithValue("@PASSWORD", Me.PWD_CHANGE.Text)
        SQL_COMM.Parameters.AddWithValue("@USER_ID", USER_REC.USER_ID)
        SQL_COMM.ExecuteNonQuery()
        MY_MSG_BOX("암호를 변경하였습니다.")
err:
        If Err.Number <> 0 Then
            MY_MSG_BOX("암호를 변경에 실패하였습니다." & vbCrLf & "다시 입력하신후 재시도 하세요")
            Return False
        Else
            Return True
        End If
    End Function

End Class
