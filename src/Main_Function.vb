''' <summary>
''' Loads one user's row from the user table into the shared USER_REC and works out the user's
''' category from the company name. It also routes message boxes through MY_MSG_BOX, which stays
''' silent while AUTODWG is set. The update module reads USER_REC.USER_GUBUN, so READ_USER_REC must
''' run before the update routines that filter on it.
''' </summary>
Module Main_Function
    ''' <summary>
    ''' When True, every MY_MSG_BOX overload skips its dialog and returns 0 or "" at once, so no
    ''' modal box can block an unattended run.
    ''' </summary>
    Public AUTODWG As Boolean
    Public Structure SCHEDUL_T_RECORD
        Public SCHEDUL_NO As String
        Public JOB_GUBUN As String
        Public S_DATE As String
        Public E_DATE As String
        Public USER_NAME As String
        Public CUSTOMER As String
        Public PROJECT_NAME As String
        Public CONTENTS As String
    End Structure
    ''' <summary>
    ''' READ_USER_REC sets 담당구분 from the record's JOB_GUBUN column as an integer, so stored values
    ''' must fall in 0 to 4.
    ''' </summary>
    Public Enum _담당자구분
        전체 = 0
        영업담당 = 1
        기술담당 = 2
        지원담당 = 3
        생산담당 = 4
    End Enum
    ''' <summary>
    ''' Derived only from the company name in READ_USER_REC; value 2 also lets UPDATEFILE_PROCESS
    ''' fetch rows marked ADMIN.
    ''' </summary>
    Public Enum _사용자구분
        태일 = 2
        elvelin = 1
        일반사용자 = 0
    End Enum
    Public Structure USER_T_DEFINE
        'KEY>COMPANY+SABUN
        '필드
        Public USER_GUBUN As _사용자구분
        Public COMPANY As String        '회사명
        Public USER_ID As String       '사번
        Public PASSWORD As String       '비밀번호
        Public USER_NAME As String      '성명
        Public POSITION As String       '직급
        Public DEPT_NAME As String      '부서명
        Public TEL As String            '전화
        Public HP As String             '핸드폰
        Public MAIL_ADDR As String
        Public USE_FLAG As Integer      '사용유무
        'DB권한
        Public DB_USER As Integer       'S_USER
        Public DB_ESTIMATE As Integer   'E_USER

        Public 담당구분 As _담당자구분  '테이블(Rec.DB_USER)

    End Structure
    ''' <summary>
    ''' A single shared record that each READ_USER_REC call overwrites in place.
    ''' </summary>
    Public USER_REC As USER_T_DEFINE

    Public MainForm As _MainForm



    ''' <summary>
    ''' Runs a SELECT on USER_ID and copies each column into USER_REC through DATA_READ_DB.
    ''' </summary>
    Sub READ_USER_REC(ByVal USER_ID As String)

        Dim dr_ As OleDb.OleDbDataReader
        Dim LsSql As String = ""


        ' Doubling single quotes keeps an ID containing an apostrophe inside the SQL string
        ' literal.
        LsSql = "SELECT * FROM " & TABLE_SYSTEM_USER_T & _
            "  WHERE USER_ID = '" & Replace(USER_ID, "'", "''") & "'"


        dr_ = SELECT_QUERY(LsSql, 0, Nothing)
        ' Only these three fields are cleared first, so an unknown ID leaves an empty ID and
        ' password with flag 0, while the other fields keep the previous user's values.
        USER_REC.USER_ID = ""
        USER_REC.USE_FLAG = 0
        USER_REC.PASSWORD = ""

        If dr_ IsNot Nothing Then
            ' If several rows match, each one overwrites the record and the last row read wins.
            While dr_.Read
                DATA_READ_DB(dr_, "COMPANY", USER_REC.COMPANY)
                DATA_READ_DB(dr_, "USER_ID", USER_REC.USER_ID)
                DATA_READ_DB(dr_, "PASSWORD", USER_REC.PASSWORD)
                DATA_READ_DB(dr_, "USER_NAME", USER_REC.USER_NAME)
                DATA_READ_DB(dr_, "POSITION", USER_REC.POSITION)
                DATA_READ_DB(dr_, "DEPT_NAME", USER_REC.DEPT_NAME)
                DATA_READ_DB(dr_, "TEL", USER_REC.TEL)
                DATA_READ_DB(dr_, "HP", USER_REC.HP)
                DATA_READ_DB(dr_, "MAIL_ADDR", USER_REC.MAIL_ADDR)
                DATA_READ_DB(dr_, "USE_FLAG", USER_REC.USE_FLAG)

                ' JOB_GUBUN is read into DB_USER and copied to 담당구분 before DB_USER is reloaded
                ' from its own column, so moving these lines would change the role.
                DATA_READ_DB(dr_, "JOB_GUBUN", USER_REC.DB_USER)
                DATA_READ_DB(dr_, "DB_ESTIMATE", USER_REC.DB_ESTIMATE)
                USER_REC.담당구분 = USER_REC.DB_USER

                DATA_READ_DB(dr_, "DB_USER", USER_REC.DB_USER)
                ' The company substrings are tested in this order. A name containing both the
                ' first and the second group's text gets value 2.
                If (USER_REC.COMPANY.Contains("태일") Or USER_REC.COMPANY.Contains("SKY")) Then
                    USER_REC.USER_GUBUN = _사용자구분.태일
                ElseIf USER_REC.COMPANY.Contains("elvelin") Then
                    USER_REC.USER_GUBUN = _사용자구분.elvelin
                Else
                    USER_REC.USER_GUBUN = _사용자구분.일반사용자
                End If

            End While
            dr_.Close()
        End If

    End Sub

#Region "MY_MSG_BOX"

    ''' <summary>
    ''' Each overload shows a box only while AUTODWG is False. This one uses the fixed system title.
    ''' </summary>
    Function MY_MSG_BOX(ByVal msgstr As String, ByVal msgStyle As MsgBoxStyle) As MsgBoxResult
        If AUTODWG = False Then
            Return MsgBox(msgstr, msgStyle, "태일송풍기 설계시스템")
        Else
            Return 0
        End If
    End Function
    Function MY_MSG_BOX(ByVal msgstr As String, ByVal msgStyle As MsgBoxStyle, ByVal msgtitle As String) As MsgBoxResult
        If AUTODWG = False Then
            Return MsgBox(msgstr, msgStyle, msgtitle)
        Else
            Return 0
        End If
    End Function
    Function MY_MSG_BOX(ByVal msgstr As String, ByVal msgtitle As String) As MsgBoxResult
        On Error GoTo Err_

        If AUTODWG = False Then
            MsgBox(msgstr, MsgBoxStyle.OkOnly, msgtitle)
        Else
            Return ""
        End If

        Return 0
Err_:
        If Err().Number Then
        End If
    End Function

    ''' <summary>
    ''' Also stays silent while M_FRM_AUTO_SEARCH is True. Otherwise it goes through the title
    ''' overload with the fixed system title and OK only.
    ''' </summary>
    Function MY_MSG_BOX(ByVal msgstr As String) As MsgBoxResult
        On Error GoTo Err_

        MY_MSG_BOX = 0
        If M_FRM_AUTO_SEARCH = False And AUTODWG = False Then
            MY_MSG_BOX = MY_MSG_BOX(msgstr, "태일송풍기 설계시스템")
        Else
            Return ""
        End If

Err_:
        If Err().Number Then
        End If
    End Function

#End Region

End Module
