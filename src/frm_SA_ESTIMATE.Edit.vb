' Edits sales estimate records on this form. It reloads a record into the edit controls, fills an
' Excel estimate workbook from those controls, deletes a record together with its workbook file,
' and handles small input behaviours. UPDATE_GRID either re-queries Data_table by EST_NO or uses
' the grid as already bound, then copies the current row's columns into the matching controls.
' BTN_DELETE removes the row from both the database and Data_table, then refreshes the controls
' through DataGridView_SelectionChanged. EXCELL_OPEN sets ExcelApp and mysheet, which 견적금액가져오기
' reads later and refuses to use while ExcelApp is Nothing. Option Strict Off allows the
' late-bound Excel calls such as ExcelApp.visible.
Option Strict Off
Imports System.Data.OleDb
Imports SergeUtils
Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form
#Region "EXCELL TEMPLATE"
    ''' <summary>
    ''' Opens the workbook at OPEN견적서화일, writes the header cells of sheet 견적서 from the form, and
    ''' saves it. Returns True, or False when any step raises an error; the workbook may be left
    ''' open in that case.
    ''' </summary>
    Function EXCELL_OPEN() As Boolean
        Dim ERR_CHK As String
        EXCELL_OPEN = True
        On Error GoTo ERROR_
        ERR_CHK = ""
        ' Excel is made visible so the user can keep editing the opened document after this method
        ' returns.
        ExcelApp = DataBase_Control.START_EXCELL
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN견적서화일)
        xlBook = ExcelApp.Workbooks
        ' Selecting the sheet first makes it the ActiveSheet read on the next line. A workbook
        ' without a sheet named 견적서 fails here and jumps to ERROR_.
        ExcelApp.Sheets("견적서").Select()
        mysheet = ExcelApp.ActiveSheet
        ' The shared COMMON_ fields are set before the cell writes below, which pass Nothing for
        ' the application and sheet arguments.
        COMMON_ExcelApp = ExcelApp
        COMMON_mysheet = mysheet
        ' Q4 gets the estimate number prefixed with "SD", plus a revision suffix only when the
        ' revision is above zero. For example, EST_NO 123 with revision 2 gives "SD123(Rev.2)",
        ' and revision 0 gives "SD123".
        If Val(EST_REV_NO.Text) > 0 Then
            Call DataBase_Control.EXCELL_CELL_EDIT("Q", 4, "SD" & EST_NO.Text & "(Rev." & EST_REV_NO.Text & ")", Nothing, Nothing)
        Else
            Call DataBase_Control.EXCELL_CELL_EDIT("Q", 4, "SD" & EST_NO.Text, Nothing, Nothing)
        End If
        ' EST_DATE is split by position: characters 1–4 go to Q5, 5–6 to T5 and 7–8 to V5. This
        ' assumes at least eight characters; a shorter value gives shorter or empty pieces.
        Call DataBase_Control.EXCELL_CELL_EDIT("Q", 5, Mid(EST_DATE, 1, 4), Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("T", 5, Mid(EST_DATE, 5, 2), Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("V", 5, Mid(EST_DATE, 7, 2), Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", 1, TBTEL.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", 2, TBHP.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", 3, TB메일.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("B", 4, CUST_USER_NAME.Text & " " & TB직급.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("A", 6, CUST_NAME.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", 9, EST_PROJECT_NAME.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", 11, EST_DELIVERY.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", 13, EST_DELIVERY_PLACE.Text, Nothing, Nothing)
        Call DataBase_Control.EXCELL_CELL_EDIT("D", 15, EST_PAYMENT.Text, Nothing, Nothing)
        ' Saving writes the filled header back to the file before the usage log entry is recorded.
        ExcelApp.ActiveWorkbook.Save()
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("견적서관리", "견적서작성")
        Exit Function
ERROR_:
        If Err.Number <> 0 Then
            If ERR_CHK = "1" Then
                MsgBox("엑셀 시트중에 '견적서갑지'로 정확한 시트명이 없습니다." & vbCrLf & "문서는 열려있으니 HEAD TITLE을 정리 바랍니다.")
            Else
                EXCELL_OPEN = False
            End If
        End If
    End Function
#End Region
    ''' <summary>
    ''' Copies the selected estimate into the edit controls. With NO = 0 it uses the grid's current
    ''' binding. With any other NO it reloads every revision of EST_NO.Text, newest revision first,
    ''' and rebinds the grid.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        Dim StrQuery As String
        Dim sqlda As OleDbDataAdapter
        On Error GoTo ERROR_
        If NO = 0 Then
            NO = DataGridView.CurrentRow.Index
        Else
            StrQuery = SELECT_STR
            ' The estimate number is bound as a positional OleDb parameter, not concatenated, so
            ' the text cannot alter the query.
            StrQuery = StrQuery & "  where EST_NO = ?" & " ORDER BY EST_NO, EST_REV_NO DESC"
            Data_table = New DataTable
            sqlda = New OleDb.OleDbDataAdapter(StrQuery, DataBase_Control.SQL_CON)
            sqlda.SelectCommand.Parameters.AddWithValue("@EST_NO", EST_NO.Text)
            ' The invariant culture keeps the table's sorting and comparison independent of the
            ' user's regional settings.
            Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            Data_table.Clear()
            sqlda.Fill(Data_table)
            DataGridView.DataSource = Data_table
        End If
        ' An empty result leaves the controls with their previous values.
        If Data_table.Rows.Count <= 0 Then Exit Sub
        ' Each call passes a control and its column name. The -1 is the same for every call.
        Call Grid_Set_Data(EST_NO, DataGridView, "EST_NO", -1)
        Call Grid_Set_Data(EST_REV_NO, DataGridView, "EST_REV_NO", -1)
        Call Grid_Set_Data(CUST_NAME, DataGridView, "CUST_NAME", -1)
        Call Grid_Set_Data(EST_DATE, DataGridView, "EST_DATE", -1)
        Call Grid_Set_Data(EST_PROJECT_NAME, DataGridView, "EST_PROJECT_NAME", -1)
        Call Grid_Set_Data(CUST_PRODUCT, DataGridView, "CUST_PRODUCT", -1)
        Call Grid_Set_Data(EST_USER, DataGridView, "EST_USER", -1)
        Call Grid_Set_Data(CUST_USER_NAME, DataGridView, "CUST_USER_NAME", -1)
        Call Grid_Set_Data(EST_AMT, DataGridView, "EST_AMT", -1)
        Call Grid_Set_Data(EST_AMT_NEGO, DataGridView, "EST_AMT_NEGO", -1)
        Call Grid_Set_Data(EST_CONFIRM, DataGridView, "EST_CONFIRM", -1)
        Call Grid_Set_Data(EST_PRODUCT, DataGridView, "EST_PRODUCT", -1)
        Call Grid_Set_Data(EST_QTY, DataGridView, "EST_QTY", -1)
        Call Grid_Set_Data(EST_REMARK, DataGridView, "EST_REMARK", -1)
        Call Grid_Set_Data(EST_COMPUTER, DataGridView, "EST_COMPUTER", -1)
        Call Grid_Set_Data(EST_DATE_UPDATE, DataGridView, "EST_DATE_UPDATE", -1)
        Call Grid_Set_Data(EST_FILE_NAME, DataGridView, "EST_FILE_NAME", -1)
        Call Grid_Set_Data(EST_VAT, DataGridView, "EST_VAT", -1)
        Call Grid_Set_Data(EST_IMPOTANT, DataGridView, "EST_IMPOTANT", -1)
        Call Grid_Set_Data(EST_MOTOR_PURCHAGE, DataGridView, "EST_MOTOR_PURCHAGE", -1)
        Call Grid_Set_Data(EST_MOTOR_HZ, DataGridView, "EST_MOTOR_HZ", -1)
        Call Grid_Set_Data(EST_DELIVERY, DataGridView, "EST_DELIVERY", -1)
        Call Grid_Set_Data(EST_DELIVERY_PLACE, DataGridView, "EST_DELIVERY_PLACE", -1)
        Call Grid_Set_Data(EST_DELIVERY_TYPE, DataGridView, "EST_DELIVERY_TYPE", -1)
        Call Grid_Set_Data(EST_TRIAL_RUN, DataGridView, "EST_TRIAL_RUN", -1)
        Call Grid_Set_Data(EST_TRIAL_RUN_AMT, DataGridView, "EST_TRIAL_RUN_AMT", -1)
        Call Grid_Set_Data(EST_PAYMENT, DataGridView, "EST_PAYMENT", -1)
        Call Grid_Set_Data(EST_PAYMENT_TYPE, DataGridView, "EST_PAYMENT_TYPE", -1)
        Call Grid_Set_Data(EST_PAYMENT_DEADLINE, DataGridView, "EST_PAYMENT_DEADLINE", -1)
        Call Grid_Set_Data(EST_INSURE_CONT, DataGridView, "EST_INSURE_CONT", -1)
        Call Grid_Set_Data(EST_INSURE_PRE_PAY, DataGridView, "EST_INSURE_PRE_PAY", -1)
        Call Grid_Set_Data(EST_INSURE_AFTER_PAY, DataGridView, "EST_INSURE_AFTER_PAY", -1)
        Call Grid_Set_Data(EST_INSURE_AFTER_PAY_PERCENT, DataGridView, "EST_INSURE_AFTER_PAY_PERCENT", -1)
        Call Grid_Set_Data(EST_PRICE_TYPE, DataGridView, "EST_PRICE_TYPE", -1)
        Call Grid_Set_Data(EST_PRICE_PERCENT, DataGridView, "EST_PRICE_PERCENT", -1)
        Call Grid_Set_Data(EST_CONT_EXPECT, DataGridView, "EST_CONT_EXPECT", -1)

        Call Grid_Set_Data(CUST_GROUP, DataGridView, "CUST_GROUP", -1)
        Call Grid_Set_Data(EST_MOTOR_MAKER_1, DataGridView, "EST_MOTOR_MAKER_1", -1)
        Call Grid_Set_Data(EST_MOTOR_MAKER_3, DataGridView, "EST_MOTOR_MAKER_3", -1)
        Call Grid_Set_Data(EST_MOTOR_PROTECTION_1, DataGridView, "EST_MOTOR_PROTECTION_1", -1)
        Call Grid_Set_Data(EST_MOTOR_PROTECTION_3, DataGridView, "EST_MOTOR_PROTECTION_3", -1)
        Call Grid_Set_Data(EST_VOLT_1, DataGridView, "EST_VOLT_1", -1)
        Call Grid_Set_Data(EST_VOLT_3, DataGridView, "EST_VOLT_3", -1)
        Call Grid_Set_Data(EST_REMARK_1, DataGridView, "EST_REMARK_1", -1)


        ' Runs after all fields are loaded, so it sees the new record's values.
        Call 중요견적표시()
#If Not DB_Test Then
        ' Compiled only when DB_Test is not defined. 모터사양 turns red when the upload list holds at
        ' least one attached file.
        If My_UPLOAD_FILE.LB_첨부화일.Items.Count > 0 Then
            모터사양.ForeColor = Color.Red
        Else
            모터사양.ForeColor = Color.Black
        End If
#End If
        Exit Sub
ERROR_:
        ' Any error in the load, including a missing current row, is shown as a number and
        ' description instead of being thrown.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this runs on GotFocus. Selecting all existing text lets the next
    ''' keystrokes replace the whole value.
    ''' </summary>
    Private Sub TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EST_PROJECT_NAME.GotFocus, EST_REMARK.GotFocus, EST_AMT_NEGO.GotFocus, EST_AMT.GotFocus
        Dim TB As TextBox
        TB = sender
        If TB.Text <> "" Then
            TB.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Clears the edit controls and restores the default text of each combo field. EST_DATE is a
    ''' string field rather than a control, so it is set directly.
    ''' </summary>
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        EST_NO.Text = ""
        CUST_NAME.Text = ""
        EST_DATE = ""
        EST_PROJECT_NAME.Text = ""
        CUST_PRODUCT.Text = "대표제품"
        EST_USER.Text = ""
        CUST_USER_NAME.Text = ""
        EST_AMT.Text = ""
        EST_AMT_NEGO.Text = ""
        EST_CONFIRM.Checked = False
        EST_PRODUCT.Text = ""
        EST_QTY.Text = ""
        EST_REMARK.Text = ""
        EST_COMPUTER.Text = ""
        EST_DATE_UPDATE.Text = ""
        EST_FILE_NAME.Text = ""
        EST_VAT.Checked = False
        EST_IMPOTANT.Checked = False
        EST_MOTOR_PURCHAGE.Text = "구매"
        EST_MOTOR_HZ.Text = "60 Hz"
        EST_DELIVERY.Text = "상차도"
        EST_DELIVERY_PLACE.Text = "상차도"
        EST_DELIVERY_TYPE.Text = "상차도"
        EST_TRIAL_RUN.Checked = False
        EST_TRIAL_RUN_AMT.Text = "시운전유보금 없음"
        EST_PAYMENT.Text = "납품시"
        EST_PAYMENT_TYPE.Text = "현금"
        EST_PAYMENT_DEADLINE.Text = "100%"

        EST_INSURE_CONT.Text = "없음"
        EST_INSURE_PRE_PAY.Text = "없음"
        EST_INSURE_AFTER_PAY.Text = "없음"
        EST_INSURE_AFTER_PAY_PERCENT.Text = "없음"
        EST_PRICE_TYPE.Text = "공조표준단가"
        EST_PRICE_PERCENT.Text = "1"
        EST_CONT_EXPECT.Text = "수주미정"

        EST_MOTOR_MAKER_1.Text = "정우전기"
        EST_MOTOR_MAKER_3.Text = "HYOSUNG"
        EST_MOTOR_PROTECTION_1.Text = "IP54"
        EST_MOTOR_PROTECTION_3.Text = "IP54"
        EST_VOLT_1.Text = "220"
        EST_VOLT_3.Text = "380"
        EST_REMARK_1.Text = ""
        TBTEL.Text = ""
        TBHP.Text = ""
        TBFAX.Text = ""
        ' The contact boxes end up holding their label words, such as "TEL", as placeholder text.
        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"
        TB고객부서.Text = "고객부서"

    End Sub


    ''' <summary>
    ''' Updates the selected estimate in place after a Yes/No confirmation. CBRevision is unchecked
    ''' before 견적서_수정등록 runs.
    ''' </summary>
    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        Dim YN As Integer

        YN = 0
        If EST_NO.Text = "" Then
            MsgBox("견적리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If
        CBRevision.Checked = False
        YN = MsgBox("현재 견적번호 (" & EST_NO.Text & ")를 수정등록 합니까?", vbYesNo)
        ' MsgBox returns 7 for No, which cancels the update.
        If YN = 7 Then Exit Sub
        Call 견적서_수정등록()
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("견적서관리", "DB수정")

    End Sub

    ''' <summary>
    ''' Creates a new estimate from the current one with no confirmation, calling 견적서_추가등록 with True
    ''' and CBRevision unchecked.
    ''' </summary>
    Private Sub 복사생성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사생성.Click
        If EST_NO.Text = "" Then
            MsgBox("견적리스트에서 선택하신후에 복사생성하세요?")
            Exit Sub
        End If
        CBRevision.Checked = False
        Call 견적서_추가등록(True)
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("견적서관리", "복사생성")
    End Sub

    ''' <summary>
    ''' Deletes the selected estimate revision from the table, deletes its workbook file if present,
    ''' then removes the row from the bound grid.
    ''' </summary>
    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        Dim YN As Integer
        Dim OPEN_FILE_NAME As System.IO.FileInfo
        YN = 0
        If EST_NO.Text = "" Then
            MsgBox("견적리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If
        CBRevision.Checked = False
        YN = MsgBox("현재 견적번호 (" & EST_NO.Text & ")를 삭제 합니까?" & vbCrLf _
                    & "복구가 불가합니다!!!", vbYesNo)
        If YN = vbNo Then Exit Sub
        Dim MyCmd_CUSTOMER As OleDb.OleDbCommand
        ' Builds the displayed file name as CUST_NAME\EST_NO.XLS, adding "-revision" when the
        ' revision is above zero. For example, EST_NO 123 with revision 2 gives "...\123-2.XLS".
        If Val(EST_REV_NO.Text) > 0 Then
            EST_FILE_NAME.Text = CUST_NAME.Text & "\" & EST_NO.Text & "-" & EST_REV_NO.Text & ".XLS"
        Else
            EST_FILE_NAME.Text = CUST_NAME.Text & "\" & EST_NO.Text & ".XLS"
        End If

        On Error GoTo ERROR_
        Dim QUERY_STR_1 As String
        ' OleDb binds ? markers by position, so the two AddWithValue calls must stay in this
        ' order: number first, then revision.
        QUERY_STR_1 = "DELETE FROM " & Mod_Fan_Define_Rec_Var.TABLE_SALE_ESTIMATE_T & " WHERE EST_NO = ?"
        QUERY_STR_1 = QUERY_STR_1 & " AND EST_REV_NO = ?"
        MyCmd_CUSTOMER = New OleDb.OleDbCommand(QUERY_STR_1, DataBase_Control.SQL_CON)
        MyCmd_CUSTOMER.Parameters.AddWithValue("@EST_NO", EST_NO.Text)
        MyCmd_CUSTOMER.Parameters.AddWithValue("@EST_REV_NO", EST_REV_NO.Text)
        MyCmd_CUSTOMER.ExecuteNonQuery()

        ' The path actually deleted comes from 견적서_FILE_, not from EST_FILE_NAME above. The
        ' existence check avoids an exception when no workbook was created.
        OPEN견적서화일 = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)
        OPEN_FILE_NAME = FileIO.FileSystem.GetFileInfo(OPEN견적서화일)
        If OPEN_FILE_NAME.Exists Then
            FileIO.FileSystem.DeleteFile(OPEN견적서화일)
        End If
        MsgBox("삭제되었습니다.")
        Call Mod_Fan_Design_DbRead.USER_LOGIN_HST("견적서관리", "견적삭제")

        현장명_검색중 = True
        ' The flag is raised around removing the bound row, then the selection handler is called
        ' directly to reload the controls for whichever row becomes current.
        CType(DataGridView.CurrentRow.DataBoundItem, System.Data.DataRowView).Row.Delete()
        현장명_검색중 = False
        DataGridView.DataSource = Data_table
        DataGridView_SelectionChanged(Nothing, Nothing)
        Exit Sub
ERROR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Reads the total amount (R29) and quantity (L29) from sheet 견적서 of the open Excel instance
    ''' into EST_AMT and EST_QTY.
    ''' </summary>
    Private Sub 견적금액가져오기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 견적금액가져오기.Click
        On Error GoTo ERROR_
        ' Both checks stop early when no workbook was opened through this form.
        If ExcelApp Is Nothing Then
            MsgBox("엑셀을 열으신후 사용하세요")
            Exit Sub
        End If
        If ExcelApp.ActiveSheet Is Nothing Then
            MsgBox("엑셀을 열으신후 사용하세요")
            Exit Sub
        End If
        xlBook = ExcelApp.Workbooks
        ExcelApp.Sheets("견적서").Select()
        mysheet = ExcelApp.ActiveSheet
        Call DataBase_Control.EXCELL_CELL_GET("R", 29, EST_AMT.Text, ExcelApp, mysheet)
        Call DataBase_Control.EXCELL_CELL_GET("L", 29, EST_QTY.Text, ExcelApp, mysheet)
        Exit Sub
ERROR_:
        ' Errors here are swallowed with no message.
        If Err.Number <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Computes the negotiation discount percentage. Each amount box is stripped down to the
    ''' characters IsNumeric accepts one at a time, such as digits, and is rewritten with thousands
    ''' separators.
    ''' </summary>
    Sub 네고율계산()
        Dim 계산중 As String
        Dim 계산중NEGO As String
        Dim I As Integer
        계산중 = ""
        계산중NEGO = ""
        For I = 0 To EST_AMT_NEGO.Text.Length - 1
            If IsNumeric(EST_AMT_NEGO.Text.Substring(I, 1)) Then
                계산중NEGO = 계산중NEGO & EST_AMT_NEGO.Text.Substring(I, 1)
            End If
        Next I
        For I = 0 To EST_AMT.Text.Length - 1
            If IsNumeric(EST_AMT.Text.Substring(I, 1)) Then
                계산중 = 계산중 & EST_AMT.Text.Substring(I, 1)
            End If
        Next I
        ' The "#,###" format shows zero as an empty string, so a box with no digits becomes empty.
        EST_AMT.Text = Format(Val(계산중), "#,###")
        EST_AMT_NEGO.Text = Format(Val(계산중NEGO), "#,###")
        ' The rate is 100 minus the negotiated amount as a percent of the estimate. For example,
        ' 1,000,000 and 900,000 give 100 - 90 = "10". If either amount is zero, the box is cleared
        ' rather than dividing by zero.
        If Val(계산중) > 0 And Val(계산중NEGO) > 0 Then
            TextBox1.Text = Format(100 - Val(계산중NEGO) / Val(계산중) * 100, "###")
        Else
            TextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Makes Enter behave like Tab in the listed boxes. A multiline TextBox is skipped so Enter
    ''' still inserts a new line there.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CUST_USER_NAME.KeyUp, EST_USER.KeyUp, TB견적일_C.KeyUp, _
        EST_PROJECT_NAME.KeyUp, CUST_NAME.KeyUp, EST_PRODUCT.KeyUp, EST_AMT_NEGO.KeyUp, EST_AMT.KeyUp, EST_QTY.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then
                Dim tb As System.Windows.Forms.TextBox = Me.ActiveControl
                If tb.Multiline Then
                    Exit Sub
                End If
            End If
            ' SendKeys is used to move focus, and marking the key handled stops any further
            ' processing of the Enter key.
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the tooltip to show the current contact text. The mail box also mentions the
    ''' double-click action; empty text leaves the old tooltip unchanged.
    ''' </summary>
    Private Sub TB메일_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB고객부서.TextChanged, TB메일.TextChanged, TBFAX.TextChanged, TB직급.TextChanged, TBHP.TextChanged, TBTEL.TextChanged
        Dim TB_Control As Control
        TB_Control = sender
        If TB_Control.Text <> "" Then
            If TB_Control.Name = "TB메일" Then
                ToolTip1.SetToolTip(TB_Control, "클릭하시면 Copy됩니다" & vbCrLf & TB_Control.Text & vbCrLf & "더블클릭하시면 메일보내기가 실행됩니다.")
            Else
                ToolTip1.SetToolTip(TB_Control, "클릭하시면 Copy됩니다" & vbCrLf & TB_Control.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' A click copies the box text to the clipboard. Empty text is skipped because
    ''' Clipboard.SetText does not accept an empty string.
    ''' </summary>
    Private Sub TBTEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB고객부서.Click, TB메일.Click, TBFAX.Click, TBHP.Click, TBTEL.Click
        Dim TB_Control As Control
        TB_Control = sender
        If TB_Control.Text <> "" Then
            Clipboard.SetText(TB_Control.Text)
        End If
    End Sub

    ''' <summary>
    ''' Fills the sales rank box from Load영업직급 using the newly selected EST_USER text.
    ''' </summary>
    Private Sub CB담당자_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EST_USER.SelectedIndexChanged
        TB영업직급.Text = Load영업직급(EST_USER.Text)
    End Sub


End Class
