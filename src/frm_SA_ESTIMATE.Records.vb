' Searches, revises and numbers sales estimates for the estimate form, keeping database rows and
' their Excel workbooks in step. DATA_DISP turns the search controls into a parameterised query
' and binds the result to the grid. 견적서_수정등록 writes the edited fields back to the row for the
' current estimate number and revision, then makes sure a workbook exists at the path from
' 견적서_FILE_, copying the standard template if none does. GET_견적서번호 and GET_견적서_REV번호 derive the
' next estimate number and revision from the stored rows. The open-workbook button works on the
' shared form field OPEN견적서화일, which 견적서_수정등록 sets.
Imports System.IO
Imports System.IO.StringReader
Imports SergeUtils.EasyCompletionComboBox

Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds a WHERE clause from the filled-in search controls and binds the result to the grid,
    ''' newest number and revision first. When 현장명만검색 is True, only the project-name words are used.
    ''' </summary>
    Public Sub DATA_DISP(Optional ByVal 현장명만검색 As Boolean = False)
        Dim i, k, 데이타열, pt As Integer
        Dim sSql As String
        Dim 조건문, 검색문자열 As String
        Dim SearchStr() As String
        Dim SearchChr() As String
        ' Holds the values for the positional ? placeholders, in the same order as they are
        ' appended to the clause, because OleDb binds parameters by position and not by name.
        Dim 검색값 As New List(Of String)


        NOW_SEARCH = True


        sSql = SELECT_STR

        ' A single checkbox decides whether every condition is joined with AND or with OR, so the
        ' project-name words and the other fields cannot be mixed.
        If cbAND검색.Checked Then
            조건문 = " and "
        Else
            조건문 = " or "
        End If
        ' 우선 SEARCH 문자열을 만들자...
        검색문자열 = ""

        Dim 현장명, 검색사업명 As String
        데이타열 = 0


        ' Runs of spaces are collapsed and the text is split on spaces, then on commas, and each
        ' non-empty piece becomes its own LIKE condition. Example: "pump  tank,valve" gives three
        ' conditions: %pump%, %tank% and %valve%.
        If Not EST_PROJECT_NAME_SEARCH.Text = "" Then
            현장명 = EST_PROJECT_NAME_SEARCH.Text.Replace("  ", " ")
            Do While 현장명.Contains("  ")
                현장명 = 현장명.Replace("  ", " ")
            Loop
            검색사업명 = Trim(현장명)
            SearchStr = 검색사업명.Split(CChar(" ")) ' 현장명은 띄어쓰기 단어대로 IF문장을 만든다
            For i = 0 To SearchStr.GetUpperBound(0) ' 사업명이나 , 로 여러명칭이 검색될수있을경우를 대비.
                SearchStr(i) = Trim(SearchStr(i))
                SearchChr = SearchStr(i).Split(CChar(","))
                For k = 0 To SearchChr.GetUpperBound(0)
                    If SearchChr(k).Length > 0 Then
                        SearchChr(k) = Trim(SearchChr(k))
                        ' 데이타열 counts the conditions added so far, so the joiner goes only between
                        ' conditions and never before the first one.
                        If 데이타열 > 0 Then 검색문자열 += 조건문
                        검색문자열 += "EST_PROJECT_NAME like ? "
                        검색값.Add("%" & SearchChr(k) & "%")
                        데이타열 += 1
                    End If
                Next
            Next
        End If

        If 현장명만검색 = False Then
            If Cb거래처_검색.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "CUST_NAME like ? "
                검색값.Add("%" & Cb거래처_검색.Text & "%")
                ' 사업명이 있으면 조건문 이있어야한다아닌가??
                데이타열 += 1
            End If
            ' 망할 거래처명하고 현장명을 어찌할것이냐???
            'OR로처리할수밖에없지않나???



            If TB견적서번호검색.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "EST_NO like ? "
                검색값.Add("%" & TB견적서번호검색.Text & "%")
                데이타열 += 1
            End If
            ' This condition has no placeholder, so nothing is added to 검색값, and the positional
            ' parameters stay aligned.
            If CB중요견적검색.Checked = True Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "EST_IMPOTANT = 1 "
                데이타열 += 1
            End If
            If Cb담당자검색.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "EST_USER like ? "
                검색값.Add("%" & Cb담당자검색.Text & "%")
                데이타열 += 1
            End If
            If Cb고객담당자검색.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "CUST_USER_NAME like ? "
                검색값.Add("%" & Cb고객담당자검색.Text & "%")
                데이타열 += 1
            End If

            ' A "9" is appended to the end date so that, when the column is compared as text,
            ' every date starting with the entered value is included. Example: an end of "202401"
            ' becomes "2024019", and "20240131" still compares as lower.
            If TB견적시작일.Text <> "" And TB견적종료일.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "( EST_DATE >= ? and  EST_DATE <= ? ) "
                검색값.Add(TB견적시작일.Text)
                검색값.Add(TB견적종료일.Text & "9")
                데이타열 += 1
            ElseIf TB견적시작일.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "( EST_DATE >= ? ) "
                검색값.Add(TB견적시작일.Text)
                데이타열 += 1
            ElseIf TB견적종료일.Text <> "" Then
                If 데이타열 > 0 Then 검색문자열 += 조건문
                검색문자열 += "( EST_DATE <= ? ) "
                검색값.Add(TB견적종료일.Text & "9")
                데이타열 += 1
            End If

        End If

        ' With no criteria, only estimates numbered from the current year and month onward are
        ' listed. Example: in March 2024 the filter is EST_NO >= '2403'.
        If 데이타열 > 0 Then
            검색문자열 = " WHERE " & 검색문자열
        Else
            검색문자열 = " WHERE ( EST_NO >= '" & Format(Now, "yyMM") & "' ) "
        End If

        sSql = sSql & 검색문자열 & " ORDER BY EST_NO desc, EST_REV_NO desc"
        Data_table = New DataTable

        ' FOAM_LODING stays False while the table is refilled and the grid is rebound, and it is
        ' set back to True afterwards.
        FOAM_LODING = False

        Dim DataAdapter As OleDb.OleDbDataAdapter

        DataAdapter = New OleDb.OleDbDataAdapter(sSql, SQL_CON())
        For Each 값 As String In 검색값
            DataAdapter.SelectCommand.Parameters.AddWithValue("?", 값)
        Next

        Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        Data_table.Clear()

        DataAdapter.Fill(Data_table)
        DataGridView.DataSource = Data_table
        SET_GRID_HEADER_TEXT(DataGridView, TABLE_SALE_ESTIMATE_T)

        FOAM_LODING = True

        중요견적표시()
        '[시작자료선택표시]

        If DataGridView.RowCount > 0 Then
            ' The selection handler is called directly so that the detail fields follow the first
            ' row of the new result.
            DataGridView_SelectionChanged(Nothing, Nothing)
        End If

        NOW_SEARCH = False

    End Sub

    ''' <summary>
    ''' Passes the chosen customer, the contact name and the contact detail boxes to LOAD_고객담당전화번호.
    ''' </summary>
    Private Sub CB고객담당자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CUST_USER_NAME.SelectedIndexChanged
        LOAD_고객담당전화번호(CUST_NAME.Text, CUST_USER_NAME.Text, TB직급.Text, TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub

    ''' <summary>
    ''' Returns the workbook path App_Path\DOC\견적서\&lt;first four characters of the
    ''' number&gt;\&lt;number&gt;[-&lt;revision&gt;].xlsx and creates the folder first. A revision
    ''' whose Val is zero adds no suffix.
    ''' </summary>
    Public Function 견적서_FILE_(ByVal 견적서번호 As String, ByVal REVISION As String) As String
        On Error GoTo L0
        '⑧ 견적서 File Name

        My.Computer.FileSystem.CreateDirectory(App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4))
        If Val(REVISION) > 0 Then
            견적서_FILE_ = App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & REVISION & ".xlsx"
        Else
            견적서_FILE_ = App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & ".xlsx"
        End If
        ' If the file with the revision text as given is missing, the suffix is rebuilt from its
        ' numeric value, and that path is returned whether it exists or not. Example: 2401-005,
        ' revision "02" tries 2401-005-02.xlsx, then returns 2401-005-2.xlsx.
        If Not My.Computer.FileSystem.GetFileInfo(견적서_FILE_).Exists Then
            If Val(REVISION) > 0 Then
                견적서_FILE_ = App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & Val(REVISION) & ".xlsx"
            End If
        End If
' Errors are passed on to the caller.
L0:
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If

    End Function

    Public Sub 견적서_수정등록()
        On Error GoTo L0
        Dim cmd As OleDb.OleDbCommand
        Dim Data_read As OleDb.OleDbDataReader
        Dim sSql As String

        Dim 검색화일명 As String
        Dim 리비젼번호 As String ' 숫자이나 여분이 부족한관계로..
        Dim 전화번호 As String
        Dim 중복KEY As Boolean
        ' Line breaks are removed from the project name before it is stored.
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbCrLf, "")
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbCr, "")
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbLf, "")

        sSql = "UPDATE  " & TABLE_SALE_ESTIMATE_T & " SET  "

        ' The estimate date is taken from the end of the calendar selection as yyyyMMdd, the same
        ' text form that DATA_DISP compares against.
        EST_DATE = Format(TB견적일_C.SelectionEnd.Year, "0000") & Format(TB견적일_C.SelectionEnd.Month, "00") & Format(TB견적일_C.SelectionEnd.Day, "00")
        EST_DATE_UPDATE.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")

        ' The stored file name is the customer folder plus the number, with a revision suffix only
        ' when Val of the revision is above zero, and it uses the .XLS extension. The workbook
        ' this method checks is the .xlsx path from 견적서_FILE_.
        If Val(EST_REV_NO.Text) > 0 Then
            EST_FILE_NAME.Text = CUST_NAME.Text & "\" & EST_NO.Text & "-" & EST_REV_NO.Text & ".XLS"
            검색화일명 = EST_NO.Text & "-" & EST_REV_NO.Text & ".XLS"
        Else
            EST_FILE_NAME.Text = CUST_NAME.Text & "\" & EST_NO.Text & ".XLS"
            검색화일명 = EST_NO.Text & ".XLS"
        End If
        ' UPDATE 
        sSql = "UPDATE " & TABLE_SALE_ESTIMATE_T & " SET "
        UPDATE_MAKE(sSql, "EST_REV_NO", EST_REV_NO.Text, False)
        UPDATE_MAKE(sSql, "CUST_NAME", CUST_NAME.Text, False)
        UPDATE_MAKE(sSql, "EST_DATE", EST_DATE, False)
        UPDATE_MAKE(sSql, "EST_PROJECT_NAME", EST_PROJECT_NAME.Text, False)
        UPDATE_MAKE(sSql, "CUST_PRODUCT", CUST_PRODUCT.Text, False)
        UPDATE_MAKE(sSql, "EST_USER", EST_USER.Text, False)
        UPDATE_MAKE(sSql, "CUST_USER_NAME", CUST_USER_NAME.Text, False)
        UPDATE_MAKE(sSql, "EST_AMT", EST_AMT.Text, False)
        UPDATE_MAKE(sSql, "EST_AMT_NEGO", EST_AMT_NEGO.Text, False)
        UPDATE_MAKE(sSql, "EST_CONFIRM", EST_CONFIRM.Checked, False)
        UPDATE_MAKE(sSql, "EST_PRODUCT", EST_PRODUCT.Text, False)
        UPDATE_MAKE(sSql, "EST_QTY", EST_QTY.Text, False)
        UPDATE_MAKE(sSql, "EST_REMARK", EST_REMARK.Text, False)
        UPDATE_MAKE(sSql, "EST_COMPUTER", EST_COMPUTER.Text, False)
        UPDATE_MAKE(sSql, "EST_DATE_UPDATE", EST_DATE_UPDATE.Text, False)
        UPDATE_MAKE(sSql, "EST_FILE_NAME", EST_FILE_NAME.Text, False)
        UPDATE_MAKE(sSql, "EST_VAT", EST_VAT.Checked, False)
        UPDATE_MAKE(sSql, "EST_IMPOTANT", EST_IMPOTANT.Checked, False)
        UPDATE_MAKE(sSql, "EST_MOTOR_PURCHAGE", EST_MOTOR_PURCHAGE.Text, False)
        UPDATE_MAKE(sSql, "EST_MOTOR_HZ", EST_MOTOR_HZ.Text, False)

        UPDATE_MAKE(sSql, "EST_DELIVERY", EST_DELIVERY.Text, False)
        UPDATE_MAKE(sSql, "EST_DELIVERY_PLACE", EST_DELIVERY_PLACE.Text, False)
        UPDATE_MAKE(sSql, "EST_DELIVERY_TYPE", EST_DELIVERY_TYPE.Text, False)

        UPDATE_MAKE(sSql, "EST_TRIAL_RUN", EST_TRIAL_RUN.Checked, False)
        UPDATE_MAKE(sSql, "EST_TRIAL_RUN_AMT", EST_TRIAL_RUN_AMT.Text, False)
        UPDATE_MAKE(sSql, "EST_PAYMENT", EST_PAYMENT.Text, False)
        UPDATE_MAKE(sSql, "EST_PAYMENT_TYPE", EST_PAYMENT_TYPE.Text, False)
        UPDATE_MAKE(sSql, "EST_PAYMENT_DEADLINE", EST_PAYMENT_DEADLINE.Text, False)
        UPDATE_MAKE(sSql, "EST_INSURE_CONT", EST_INSURE_CONT.Text, False)
        UPDATE_MAKE(sSql, "EST_INSURE_PRE_PAY", EST_INSURE_PRE_PAY.Text, False)
        UPDATE_MAKE(sSql, "EST_INSURE_AFTER_PAY", EST_INSURE_AFTER_PAY.Text, False)
        UPDATE_MAKE(sSql, "EST_INSURE_AFTER_PAY_PERCENT", EST_INSURE_AFTER_PAY_PERCENT.Text, False)
        UPDATE_MAKE(sSql, "EST_PRICE_TYPE", EST_PRICE_TYPE.Text, False)
        UPDATE_MAKE(sSql, "EST_PRICE_PERCENT", EST_PRICE_PERCENT.Text, False)
        UPDATE_MAKE(sSql, "EST_CONT_EXPECT", EST_CONT_EXPECT.Text, False)

        UPDATE_MAKE(sSql, "CUST_GROUP", CUST_GROUP.Text, False)

        UPDATE_MAKE(sSql, "EST_MOTOR_MAKER_1", EST_MOTOR_MAKER_1.Text, False)
        UPDATE_MAKE(sSql, "EST_MOTOR_MAKER_3", EST_MOTOR_MAKER_3.Text, False)

        UPDATE_MAKE(sSql, "EST_MOTOR_PROTECTION_1", EST_MOTOR_PROTECTION_1.Text, False)
        UPDATE_MAKE(sSql, "EST_MOTOR_PROTECTION_3", EST_MOTOR_PROTECTION_3.Text, False)
        UPDATE_MAKE(sSql, "EST_VOLT_1", EST_VOLT_1.Text, False)
        UPDATE_MAKE(sSql, "EST_VOLT_3", EST_VOLT_3.Text, False)
        UPDATE_MAKE(sSql, "SPECIAL_MOTOR", SPECIAL_MOTOR.Checked, False)
        UPDATE_MAKE(sSql, "SPECIAL_MOTOR_PRICE_UP", SPECIAL_MOTOR_PRICE_UP.Text, False)

        ' EST_REMARK_1 is the only column passed with True, and it is appended last, just before
        ' the WHERE clause.
        UPDATE_MAKE(sSql, "EST_REMARK_1", EST_REMARK_1.Text, True)

        ' The row is found by both number and revision, so only the revision being edited is
        ' changed. EST_REV_NO is also set to that same value.
        sSql += " where EST_NO = ?  AND  EST_REV_NO = ? "

        cmd = New OleDb.OleDbCommand(sSql, SQL_CON())
        cmd.Parameters.AddWithValue("?", EST_NO.Text)
        cmd.Parameters.AddWithValue("?", EST_REV_NO.Text)

        cmd.ExecuteNonQuery()

        OPEN견적서화일 = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)


        ' A missing workbook is created by copying the standard template, so that the open button
        ' finds a file afterwards.
        If My.Computer.FileSystem.GetFileInfo(OPEN견적서화일).Exists Then
        Else '         엑셀작업문서가 없을경우 표준문서를 복사해온다..
            My.Computer.FileSystem.CopyFile(App_Path & "\DOC\ESTIMATE_STD.xlsx", OPEN견적서화일)
        End If


        MsgBox("정상등록되었습니다." & vbCrLf & "견적서를 작성하세요")
        UPDATE_GRID(0)
L0:
        ' Any error from the update, the path lookup or the copy skips the success message and the
        ' grid refresh and is shown to the user here.
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
                       & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Public Function GET_견적서_REV번호(ByVal 견적서번호 As String) As String
        Dim Data_read As OleDb.OleDbDataReader
        Dim r, no As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim SelectMake As String
        GET_견적서_REV번호 = "01"
        On Error GoTo L0
        SelectMake = "SELECT  EST_NO, EST_REV_NO FROM " & TABLE_SALE_ESTIMATE_T & " where  EST_NO = ? " & "order by EST_REV_NO desc "
        cmd = New OleDb.OleDbCommand(SelectMake, SQL_CON())
        cmd.Parameters.AddWithValue("?", 견적서번호)
        Data_read = cmd.ExecuteReader
        ' Starting r at 1 keeps the result at "01" or higher. Example: a lone stored revision 00
        ' gives no = 1, which is not greater than r, so the result stays "01".
        r = 1
        GET_견적서_REV번호 = "01"
        ' Every row is scanned and the largest stored revision plus one is kept, so row order
        ' does not matter. Example: stored 00, 01 and 02 give "03". With no rows, the result
        ' stays "01"; an error is passed on to the caller.
        While Data_read.Read()
            DATA_READ_DB(Data_read, "EST_REV_NO", no)
            no += 1
            If no > r Then
                r = no
                GET_견적서_REV번호 = Format(r, "00")
            End If
        End While
        Data_read.Close()
L0:
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Function

    Public Function GET_견적서번호() As String

        Dim Data_read As OleDb.OleDbDataReader
        Dim i As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim SelectMake As String
        Dim last_eno As String
        ' This default has no dash. A failed query passes its error on to the caller; the Else
        ' branch returns "yyMM-001".
        GET_견적서번호 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "001"

        On Error GoTo L0
        last_eno = ""
        ' The descending order makes the first row read the largest number that passes the filter.
        SelectMake = "SELECT  EST_NO FROM " & TABLE_SALE_ESTIMATE_T & " where  EST_NO > '" _
            & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & _
            "%' order by EST_NO desc "

        cmd = New OleDb.OleDbCommand(SelectMake, SQL_CON())
        Data_read = cmd.ExecuteReader
        If Data_read.Read() Then
            DATA_READ_DB(Data_read, "EST_NO", last_eno)
            i += 1
            DATA_READ_DB(Data_read, "EST_NO", last_eno)
            ' The sequence is the text after the fifth character, and Val of the whole number
            ' stops at the dash. Example: last "2401-005" gives 5 + 1 = 6, and 2401, so the result
            ' is "2401-006".
            i = Val(last_eno.Substring(5)) + 1
            GET_견적서번호 = Val(last_eno) & "-" & Format(i, "000")
        Else
            GET_견적서번호 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "-001"
        End If
        Data_read.Close()

L0:
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Function

    ''' <summary>
    ''' Opens the workbook at OPEN견적서화일 in a visible Excel window and logs the action. If the file
    ''' is missing, the user may choose to have the template copied there before Excel is opened.
    ''' </summary>
    Private Sub BT견적서열기_Click(sender As Object, e As EventArgs) Handles BT견적서열기.Click
        On Error GoTo L0
        If DataGridView.RowCount <= 0 Then Exit Sub
        ' 조회된데이타가 하나도 없으면...원출문
        Dim cnt As Integer
        If My.Computer.FileSystem.GetFileInfo(OPEN견적서화일).Exists Then
            ExcelApp = START_EXCELL()
            ExcelApp.Visible = True
            ExcelApp.Workbooks.Open(OPEN견적서화일)
            USER_LOGIN_HST("견적서관리", "견적서열기")
        Else
            If MsgBox("견적서화일이 없습니다." & vbCrLf & "작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                My.Computer.FileSystem.CopyFile(App_Path & "\DOC\ESTIMATE_STD.xlsx", OPEN견적서화일)
                '         엑셀작업문서가 없을경우 표준문서를 복사해온다..
                '       사전에 화일을 복사해놓아야 쓸것아닌가?

                If EXCELL_OPEN() = False Then
                    ' After the first failed EXCELL_OPEN, up to four more tries follow, each
                    ' failure showing a prompt to close the workbook being edited, so there are at
                    ' most five attempts.
                    For cnt = 0 To 3
                        If EXCELL_OPEN() = True Then
                            Exit For
                        Else
                            MsgBox("아직도 편집중인 엑셀을 종료하시지 않으셨네요???")
                        End If
                    Next
                End If

            End If

        End If


L0:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
                       & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' The revision checkbox is set before any check, so it stays checked even when the user
    ''' cancels. The actual save is done by 견적서_추가등록(False), followed by a history entry.
    ''' </summary>
    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        Dim k As Integer = 0
        CBRevision.Checked = True
        If EST_NO.Text = "" Then
            MsgBox("견적리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If
        If MsgBox("현재 견적번호 (" & EST_NO.Text & ")를 리비젼등록 합니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        견적서_추가등록(False)
        USER_LOGIN_HST("견적서관리", "REVISION등록")

    End Sub


End Class
