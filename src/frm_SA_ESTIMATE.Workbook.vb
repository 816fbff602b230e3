Imports System.IO
Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

#Region "견적서 자료생성"
    ''' <summary>
    ''' Inserts a new quotation row from the form fields and then prepares its workbook. With the
    ''' revision box unchecked, it gets revision "00" and a fresh number from GET_견적서번호. With the
    ''' box checked, it keeps EST_NO and takes the next revision from GET_견적서_REV번호. Copying (복사생성
    ''' True) or a revision also needs a source workbook, which is found from the grid's current
    ''' row.
    ''' </summary>
    Public Sub 견적서_추가등록(Optional ByVal 복사생성 As Boolean = False)

        Dim INSERT_QUERY As String, INSERT_FIELD As String
        Dim 원본화일명 As String = ""
        Dim DATE_TIME_C As Date
        Dim EST_NO_1 As String, EST_REV_NO_1 As String
        Dim COMMAND As OleDb.OleDbCommand = Nothing


        ' Any error jumps to EXIT_FUNC. There the error number and text are shown and the command
        ' is disposed, and every later step is skipped. A row that was already inserted stays in
        ' the table.
        On Error GoTo EXIT_FUNC
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbCrLf, "") '엔터값은 제거
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbCr, "")
        EST_PROJECT_NAME.Text = EST_PROJECT_NAME.Text.Replace(vbLf, "")
        ''리비젼은 체크했는데 그리드 다른 칼럼에 선택하고 새로생성누루는경우 원본화일 찾아서 넣고 자료는 무조껀 초기화
        If 복사생성 = True Or CBRevision.Checked = True Then
            EST_NO_1 = "" : EST_REV_NO_1 = ""
            ' The source is the grid's current row, which need not match EST_NO.Text. With no
            ' current row, CurrentRow is Nothing and the error goes to EXIT_FUNC.
            EST_NO_1 = DataGridView(DataGridView.Columns("EST_NO").Index, DataGridView.CurrentRow.Index).Value
            EST_REV_NO_1 = DataGridView(DataGridView.Columns("EST_REV_NO").Index, DataGridView.CurrentRow.Index).Value
            원본화일명 = 견적서_FILE_(EST_NO_1, EST_REV_NO_1)
        End If
        DATE_TIME_C = TB견적일_C.SelectionEnd
        EST_DATE = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        EST_DATE_UPDATE.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00") '현재일자
        If CBRevision.Checked = False Then
            EST_REV_NO.Text = "00"
            ' The number is assigned here, before EST_FILE_NAME and the INSERT use it, so the
            ' stored row and its workbook path agree.
            EST_NO.Text = GET_견적서번호() '알아서 번호를 매기고 화일도 알아서작성
        Else
            ' The revision is the largest stored revision for EST_NO plus one. For example, stored
            ' 00 and 01 give "02".
            EST_REV_NO.Text = GET_견적서_REV번호(EST_NO.Text)  '리비젼은 자동으로 증가
        End If
        ' 견적서_FILE_ also creates the folder named by the number's first four characters, so the
        ' later copy has a target folder.
        EST_FILE_NAME.Text = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)

        ' The stored date comes from the calendar's SelectionEnd captured above, as yyyyMMdd text.
        ' Format(3, "00") gives "03", so the month and day always take two digits.
        EST_DATE = Format(DATE_TIME_C.Year, "0000") & Format(DATE_TIME_C.Month, "00") & Format(DATE_TIME_C.Day, "00")

        EST_DATE_UPDATE.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00") '현재일자
        INSERT_QUERY = "" : INSERT_FIELD = ""
        ' Each INSERT_MAKE call adds to INSERT_FIELD and INSERT_QUERY side by side. The two
        ' strings are joined after the last call, so the order of calls decides the column order.
        INSERT_FIELD = "INSERT INTO " & TABLE_SALE_ESTIMATE_T & " ("
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_NO", EST_NO.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_REV_NO", EST_REV_NO.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "CUST_NAME", CUST_NAME.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_DATE", EST_DATE, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PROJECT_NAME", EST_PROJECT_NAME.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "CUST_PRODUCT", CUST_PRODUCT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_USER", EST_USER.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "CUST_USER_NAME", CUST_USER_NAME.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_AMT", EST_AMT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_AMT_NEGO", EST_AMT_NEGO.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_CONFIRM", EST_CONFIRM.Checked, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PRODUCT", EST_PRODUCT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_QTY", EST_QTY.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_REMARK", EST_REMARK.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_COMPUTER", EST_COMPUTER.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_DATE_UPDATE", EST_DATE_UPDATE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_FILE_NAME", EST_FILE_NAME.Text, False)

        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_VAT", EST_VAT.Checked, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_IMPOTANT", EST_IMPOTANT.Checked, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_PURCHAGE", EST_MOTOR_PURCHAGE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_HZ", EST_MOTOR_HZ.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_DELIVERY", EST_DELIVERY.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_DELIVERY_PLACE", EST_DELIVERY_PLACE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_DELIVERY_TYPE", EST_DELIVERY_TYPE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_TRIAL_RUN", EST_TRIAL_RUN.Checked, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_TRIAL_RUN_AMT", EST_TRIAL_RUN_AMT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PAYMENT", EST_PAYMENT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PAYMENT_TYPE", EST_PAYMENT_TYPE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PAYMENT_DEADLINE", EST_PAYMENT_DEADLINE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_INSURE_CONT", EST_INSURE_CONT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_INSURE_PRE_PAY", EST_INSURE_PRE_PAY.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_INSURE_AFTER_PAY", EST_INSURE_AFTER_PAY.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_INSURE_AFTER_PAY_PERCENT", EST_INSURE_AFTER_PAY_PERCENT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PRICE_TYPE", EST_PRICE_TYPE.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_PRICE_PERCENT", EST_PRICE_PERCENT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_CONT_EXPECT", EST_CONT_EXPECT.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "CUST_GROUP", CUST_GROUP.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_MAKER_1", EST_MOTOR_MAKER_1.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_MAKER_3", EST_MOTOR_MAKER_3.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_PROTECTION_1", EST_MOTOR_PROTECTION_1.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_MOTOR_PROTECTION_3", EST_MOTOR_PROTECTION_3.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_VOLT_1", EST_VOLT_1.Text, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_VOLT_3", EST_VOLT_3.Text, False)

        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "SPECIAL_MOTOR", SPECIAL_MOTOR.Checked, False)
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "SPECIAL_MOTOR_PRICE_UP", SPECIAL_MOTOR_PRICE_UP.Text, False)

        ' Only this last call passes True, as in the UPDATE list. New columns belong above it.
        INSERT_MAKE(INSERT_FIELD, INSERT_QUERY, "EST_REMARK_1", EST_REMARK_1.Text, True)
        INSERT_QUERY = INSERT_FIELD & INSERT_QUERY
        COMMAND = New OleDb.OleDbCommand(INSERT_QUERY, SQL_CON())
        COMMAND.ExecuteNonQuery()


        ' The path is recomputed for the new number and revision. Any file already there is
        ' deleted first, because CopyFile without overwrite throws when the target exists.
        OPEN견적서화일 = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)
        If 복사생성 = False Then
            If FileIO.FileSystem.GetFileInfo(OPEN견적서화일).Exists = True Then FileIO.FileSystem.DeleteFile(OPEN견적서화일)
            ' A new quotation starts from the ESTIMATE_STD template. A revision starts from the
            ' selected row's workbook.
            If CBRevision.Checked = False Then    '리비젼은 원본화일을 복사하고 일반작성은 STD화일을 복사한다
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\ESTIMATE_STD.xlsx", OPEN견적서화일)
            Else
                FileIO.FileSystem.CopyFile(원본화일명, OPEN견적서화일)
            End If
        Else
            ' Copy creation always starts from the selected row's workbook, whatever the revision
            ' box shows.
            If FileIO.FileSystem.GetFileInfo(OPEN견적서화일).Exists = True Then FileIO.FileSystem.DeleteFile(OPEN견적서화일)   ' 복사생성은 원본화일을 복사하다.
            FileIO.FileSystem.CopyFile(원본화일명, OPEN견적서화일)
        End If
        ' After a failed first try, EXCELL_OPEN gets up to four more tries, with a message after
        ' each failure. The success message appears only when the first try works.
        If EXCELL_OPEN() = False Then
            MsgBox("자료는 저장되었으나 엑셀작성에 실패하였습니다." & vbCrLf & "엑셀화일을 정상적으로 작성하시려면 " & vbCrLf & "편집중인 엑셀을 종료하시고 하시기 바랍니다." & vbCrLf & "엑셀 종료후 확인 버튼을 누루세요")
            Dim tc As Integer
            For tc = 0 To 3
                If EXCELL_OPEN() = True Then Exit For
                MsgBox("아직도 편집중인 엑셀을 종료하시지 않으셨네요???")
            Next
        Else
            MsgBox("정상등록되었습니다." & vbCrLf & "문서를 작성하세요")
        End If
        ' The grid is refreshed whether or not Excel opened, so the new row shows either way.
        UPDATE_GRID(-1)
EXIT_FUNC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        ' This line runs on both the normal and the error path, since both reach EXIT_FUNC.
        If COMMAND IsNot Nothing Then COMMAND.Dispose()
    End Sub
#End Region
#Region "견적서 엑셀로 OPEN"
    ''' <summary>
    ''' Opens the workbook for the form's current number and revision in a visible Excel. It returns
    ''' False with a message when the file is missing. There is no handler here, so errors from
    ''' START_EXCELL or Open reach the caller.
    ''' </summary>
    Public Function 견적서_OPEN() As Boolean
        Dim EST_FILE As String
        Dim FILEINFO As FileInfo
        EST_FILE = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)
        FILEINFO = Microsoft.VisualBasic.FileIO.FileSystem.GetFileInfo(EST_FILE)
        If FILEINFO.Exists = True Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(EST_FILE)
            견적서_OPEN = True
        Else
            견적서_OPEN = False
            MsgBox("화일이 등록되지 않았습니다")
        End If
        ' The cursor is reset on both the found and not-found paths.
        Cursor.Current = Cursors.Default
        Exit Function

    End Function
#End Region

#Region "견적서 SHEET SELECT"
    ''' <summary>
    ''' Selects sheet "견적서을지" by default, or "견적서갑지" when passed False, and points mysheet at it.
    ''' ExcelApp must already hold an open workbook. On any error, such as a missing sheet, the
    ''' result is False and mysheet keeps the sheet that was active on entry.
    ''' </summary>
    Public Function 견적서_을지선택(Optional ByVal 을지선택 As Boolean = True) As Boolean
        On Error GoTo EXIT_FUNC
        Dim SHEET_NAME As String = ""
        견적서_을지선택 = True
        mysheet = ExcelApp.ActiveSheet
        If 을지선택 = True Then
            SHEET_NAME = "견적서을지"
        Else
            SHEET_NAME = "견적서갑지"
        End If
        ExcelApp.Sheets(SHEET_NAME).Select()
        mysheet = ExcelApp.ActiveSheet
EXIT_FUNC:
        If Err.Number <> 0 Then
            견적서_을지선택 = False
        End If
    End Function
#End Region


    ''' <summary>
    ''' Reads from mysheet, so 견적서_을지선택 should run first. An empty cell gives "", and text is
    ''' upper-cased, so "abc" gives "ABC".
    ''' </summary>
    Public Function CELL_VALUE(ByVal LINE As Integer, ByVal COL As Integer) As String
        CELL_VALUE = mysheet.Cells(LINE, COL).Value
        If CELL_VALUE Is Nothing Then
            CELL_VALUE = ""
        End If
        CELL_VALUE = UCase(CELL_VALUE)
    End Function

#Region "입력된 값들을 추가정보변수에 입력"
    ''' <summary>
    ''' Appends one value to the caller's array by growing it by one element. Nothing becomes a
    ''' one-element array. For example, {"A","B"} plus "C" gives {"A","B","C"}. Each call copies the
    ''' whole array twice, so many appends cost quadratic time.
    ''' </summary>
    Public Sub ADD_추가정보(ByRef 추가정보() As String, ByVal READ_CELL_VALUE As String)
        Dim LP As Integer
        Dim 추가정보_TEMP() As String
        If 추가정보 Is Nothing Then
            ReDim 추가정보(0)
        Else
            ReDim 추가정보_TEMP(추가정보.GetUpperBound(0) + 1)
            For LP = 0 To 추가정보.GetUpperBound(0)
                추가정보_TEMP(LP) = 추가정보(LP)
            Next LP
            ReDim 추가정보(추가정보_TEMP.GetUpperBound(0))
            For LP = 0 To 추가정보_TEMP.GetUpperBound(0)
                추가정보(LP) = 추가정보_TEMP(LP)
            Next LP
        End If
        추가정보(추가정보.GetUpperBound(0)) = READ_CELL_VALUE
    End Sub
#End Region

    ''' <summary>
    ''' Copies motor settings into M_Frm for entry i of _ESTIMATE_AUTO_SEARCH_REC, so i must be a
    ''' valid index. A positive EST_MOTOR_HZ sets the frequency. Otherwise every FAN_MOTOR option
    ''' whose text contains "커플링" is checked.
    ''' </summary>
    Public Sub MOTOR_SETTING(ByVal i As Integer)


        If Val(EST_MOTOR_HZ.Text) > 0 Then
            M_Frm.MOTOR_FREQUENCY.Text = Val(EST_MOTOR_HZ.Text)
        Else
            For LP As Integer = 0 To M_Frm.FAN_MOTOR.GetUpperBound(0)
                If M_Frm.FAN_MOTOR(LP).Text.Contains("커플링") = True Then
                    M_Frm.FAN_MOTOR(LP).Checked = True
                End If
            Next
        End If

        ' A phase below 3 that is not empty uses the _1 maker, volt and protection fields. An
        ' empty phase, or 3 and above, uses the _3 fields. For example, "1" takes the _1 fields,
        ' and "" or "3" takes the _3 fields.
        If Val(_ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_PHASE) < 3 And _ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_PHASE <> "" Then
            M_Frm.MOTOR_MANUFACTURE.Text = Me.EST_MOTOR_MAKER_1.Text
            M_Frm.MOTOR_VOLT.Text = Me.EST_VOLT_1.Text
            M_Frm.MOTOR_VOLT1.Text = ""
            M_Frm.MOTOR_PROTECTION_GRADE.Text = Me.EST_MOTOR_PROTECTION_1.Text
        Else
            M_Frm.MOTOR_MANUFACTURE.Text = Me.EST_MOTOR_MAKER_3.Text
            M_Frm.MOTOR_VOLT.Text = Me.EST_VOLT_3.Text
            M_Frm.MOTOR_VOLT1.Text = ""
            M_Frm.MOTOR_PROTECTION_GRADE.Text = Me.EST_MOTOR_PROTECTION_3.Text
        End If

        ' Non-empty record values override what was set above, including the frequency taken from
        ' EST_MOTOR_HZ. Val reads only the leading number, so "4P" gives 4 and "60Hz" gives 60.
        If _ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_POLE <> "" Then M_Frm.MOTOR_POLE.Text = Val(_ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_POLE)
        If _ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_HZ <> "" Then M_Frm.MOTOR_FREQUENCY.Text = Val(_ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_HZ)
        If _ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_KW <> "" Then M_Frm.MOTOR_KW.Text = Val(_ESTIMATE_AUTO_SEARCH_REC(i).MOTOR_KW)
    End Sub

End Class
