' Fills the open quotation workbook with the results of an automatic design search, one record per
' sheet row, and can save each found design as a project linked to the current quotation revision.
' The click handler first checks that the design form, grid rows and an Excel instance are
' present. It then selects a sheet, logs the action and builds _ESTIMATE_AUTO_SEARCH_REC through
' 자동생성_견적서. Each record is searched on M_Frm, and its outcome is written into the sheet. Any
' runtime error jumps to ERROR_RTN, which reports it and closes the reader.
Imports System.Data.OleDb
Imports SergeUtils

Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

    Private Sub BTN_자동생성_견적서_Click(sender As System.Object, e As System.EventArgs) Handles BTN_자동생성_견적서.Click
        ' A runtime error anywhere, including inside the record loop, skips all remaining records,
        ' and cells already written stay in the workbook.
        On Error GoTo ERROR_RTN

        Dim PRJ_NO As String
        ' Every screen clear, search and save below runs through M_Frm, so the handler stops early
        ' when it is not set.
        If M_Frm Is Nothing Then
            MsgBox("송풍기 설계화면을 실행후 다시 시도하세요.")
            Exit Sub
        End If

        With DataGridView
            If .RowCount <= 0 Then
                MsgBox("견적서 검색하신후에 다시 시도하세요")
                Exit Sub
            End If
        End With
        Dim IDX As Integer
        Dim i, COULUMN As Integer
        Dim KEY_DATA As String = ""
        Dim MotorData As String = ""
        Dim readerA As OleDbDataReader = Nothing

        ' With no Excel instance the user may open a quotation here, and a failed open ends the
        ' handler.
        If ExcelApp Is Nothing Then
            If MsgBox("견적서열기 또는 추가 또는 수정으로 견적서가 열려있어야 합니다." & vbCrLf &
                      "견적서를 Open하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If 견적서_OPEN() = False Then Exit Sub
            Else
                Exit Sub
            End If
        End If

        xlBook = ExcelApp.Workbooks
        ' When selecting with True fails, it is retried with False, and that second result is not
        ' checked.
        If 견적서_을지선택(True) = False Then
            Call 견적서_을지선택(False)
        End If

        Call USER_LOGIN_HST("견적서관리", "자동생성")

        자동생성_견적서()
        ' Checked before anything is deleted, so an empty input leaves stored links and designs
        ' untouched.
        If _ESTIMATE_AUTO_SEARCH_REC Is Nothing Then
            MsgBox("입력된 내용이 없습니다." & vbCrLf & "엑셀에 입력후 다시 시도하세요.")
            Exit Sub
        End If

        Dim SAVE_YES As Boolean
        If MsgBox("자동검색후 " & vbCrLf & "자동검색한 자료를 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Old links for this EST_NO and EST_REV_NO, and the designs they point to, are removed
            ' up front. The revision then holds only designs saved in this run.
            Dim SSQL As String = "SELECT  EST_NO, EST_REV_NO, PRJ_NO FROM " & TABLE_SALE_ESTIMATE_AUTO_T _
                              & " where  EST_NO = ?" _
                              & " AND EST_REV_NO = ?"

            Dim Select_cmd = New OleDbCommand(SSQL, SQL_CON)
            Select_cmd.Parameters.AddWithValue("@EST_NO", Me.EST_NO.Text)
            Select_cmd.Parameters.AddWithValue("@EST_REV_NO", Me.EST_REV_NO.Text)
            ' Each PRJ_NO is passed to DELETE_DESIGN_DB while the reader is still open, and the
            ' link rows are deleted afterwards on PJ_Cconnection.
            readerA = Select_cmd.ExecuteReader()
            Do While readerA.Read
                Call DATA_READ_DB(readerA, "PRJ_NO", PRJ_NO)
                Call DELETE_DESIGN_DB(PRJ_NO)
            Loop
            readerA.Close()
            SSQL = "DELETE FROM " & TABLE_SALE_ESTIMATE_AUTO_T & " WHERE EST_NO = ?"
            SSQL = SSQL & " AND EST_REV_NO = ?"
            Select_cmd = New OleDbCommand(SSQL, PJ_Cconnection)
            Select_cmd.Parameters.AddWithValue("@EST_NO", Me.EST_NO.Text)
            Select_cmd.Parameters.AddWithValue("@EST_REV_NO", Me.EST_REV_NO.Text)
            Select_cmd.ExecuteNonQuery()
            SAVE_YES = True
        Else
            SAVE_YES = False
        End If


        ' Record IDX is written to sheet row IDX + 2, so record 0 goes to row 2 and record 3 to
        ' row 5.
        For IDX = 0 To _ESTIMATE_AUTO_SEARCH_REC.GetUpperBound(0)

            ' The screen is cleared and the motor is set for each record so values from the
            ' previous record do not carry into this search.
            M_Frm.CLEA_SCREEN()
            MOTOR_SETTING(IDX)
            ' KEY_DATA returns the status: "검색완료" marks success, and any other text is written to
            ' the sheet as the result.
            M_Frm._ESTIMATE_AUTO_SEARCH(IDX, KEY_DATA, False)
            If KEY_DATA = "검색완료" Then
                EXCELL_CELL_EDIT("C", IDX + 2, SearchData(SelectedModelIndex).MODEL_NAME, ExcelApp, mysheet)
                ' Column D is filled only when the input gave no motor spec. For example, 15 kW, 4
                ' poles, 60 Hz and 380 V give "15kWx4Px60HzX380v", and a second voltage of 440
                ' gives "15kWx4Px60HzX380,440v".
                If _ESTIMATE_AUTO_SEARCH_REC(IDX).규격_모터 = "" Then
                    MotorData = _MAIN_FORM_TABLE_T_REC.MOTOR_KW & "kWx" & _MAIN_FORM_TABLE_T_REC.MOTOR_POLE & "Px" _
                                & _MAIN_FORM_TABLE_T_REC.MOTOR_FREQUENCY _
                                & "HzX" & _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT & "v"
                    If _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1 <> "" Then
                        MotorData = _MAIN_FORM_TABLE_T_REC.MOTOR_KW & "kWx" & _MAIN_FORM_TABLE_T_REC.MOTOR_POLE & "Px" _
                                & _MAIN_FORM_TABLE_T_REC.MOTOR_FREQUENCY _
                                & "HzX" & _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT & "," & _MAIN_FORM_TABLE_T_REC.MOTOR_VOLT1 & "v"
                    End If
                    EXCELL_CELL_EDIT("D", IDX + 2, MotorData, ExcelApp, mysheet)
                End If

                If _ESTIMATE_AUTO_SEARCH_REC(IDX).추가정보 IsNot Nothing Then
                    ' Item i goes to column COULUMN + i, so with COULUMN 10 item 2 lands in column
                    ' 12. Empty strings are skipped, which keeps the existing cell.
                    COULUMN = _ESTIMATE_AUTO_SEARCH_REC(IDX).추가정보_COULUMN
                    For i = 0 To _ESTIMATE_AUTO_SEARCH_REC(IDX).추가정보.GetUpperBound(0)
                        MotorData = GET_ADD_DATA_STR(_ESTIMATE_AUTO_SEARCH_REC(IDX).추가정보(i))
                        If MotorData <> "" Then EXCELL_CELL_EDIT(COULUMN + i, IDX + 2, MotorData, ExcelApp, mysheet)
                    Next
                End If

                If _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과 IsNot Nothing Then
                    COULUMN = _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과_COULUMN
                    For i = 0 To _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과.GetUpperBound(0)
                        MotorData = GET_ADD_DATA_STR(_ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과(i))
                        If MotorData <> "" Then EXCELL_CELL_EDIT(COULUMN + i, IDX + 2, MotorData, ExcelApp, mysheet)
                    Next
                End If

                ' Project fields come from the quotation header and this record. Site and service
                ' area are blanked, and the standby quantity is set to 0.
                If SAVE_YES = True Then
                    M_Frm.PRJ_OWNER.Text = Me.CUST_NAME.Text
                    M_Frm.PRJ_CUSTOMER.Text = Me.CUST_NAME.Text
                    M_Frm.PRJ_PROJECT_NAME.Text = Me.EST_PROJECT_NAME.Text
                    M_Frm.PRJ_EQUIP_NO.Text = _ESTIMATE_AUTO_SEARCH_REC(IDX).장비번호
                    M_Frm.PRJ_EQUIP_NAME.Text = _ESTIMATE_AUTO_SEARCH_REC(IDX).용도
                    M_Frm.PRJ_SITE.Text = ""
                    M_Frm.PRJ_SERVICE_AREA.Text = ""
                    M_Frm.PRJ_QTY_OPERRATE.Text = _ESTIMATE_AUTO_SEARCH_REC(IDX).수량
                    M_Frm.PRJ_QTY_STANBY.Text = 0
                    M_Frm.PRJ_PER_CUSTOMER.Text = Me.CUST_USER_NAME.Text
                    M_Frm.PRJ_REFERENCE.Text = _ESTIMATE_AUTO_SEARCH_REC(IDX).비고
                    ' Lets the form process pending messages before its data is saved.
                    Application.DoEvents()
                    M_Frm.SAVE_DATA(False)
                    Call SAVE_DESIGN_DB(True)
                    ' The saved project number is stored in the record so that the link written
                    ' next refers to it.
                    _ESTIMATE_AUTO_SEARCH_REC(IDX).PRJ_NO = _MAIN_FORM_TABLE_T_REC.PRJ_NO
                    ' If the link can't be saved, this line's design and all designs and links for this
                    ' quotation revision are removed again. The loop then goes on with the next line
                    ' without saving.
                    If SAVE__ESTIMATE_AUTO_SEARCH_REC(IDX) = False Then
                        Dim SSQL As String = "SELECT  EST_NO, EST_REV_NO, PRJ_NO FROM " & TABLE_SALE_ESTIMATE_AUTO_T _
& " where  EST_NO = ?" _
& " AND EST_REV_NO = ?"

                        Dim Select_cmd = New OleDbCommand(SSQL, SQL_CON)
                        Select_cmd.Parameters.AddWithValue("@EST_NO", Me.EST_NO.Text)
                        Select_cmd.Parameters.AddWithValue("@EST_REV_NO", Me.EST_REV_NO.Text)
                        readerA = Select_cmd.ExecuteReader()
                        Do While readerA.Read
                            Call DATA_READ_DB(readerA, "PRJ_NO", PRJ_NO)
                            Call DELETE_DESIGN_DB(PRJ_NO)
                        Loop
                        readerA.Close()
                        SSQL = "DELETE FROM " & TABLE_SALE_ESTIMATE_AUTO_T & " WHERE EST_NO = ?"
                        SSQL = SSQL & " AND EST_REV_NO = ?"
                        Dim delete_cmd = New OleDbCommand(SSQL, PJ_Cconnection)
                        delete_cmd.Parameters.AddWithValue("@EST_NO", Me.EST_NO.Text)
                        delete_cmd.Parameters.AddWithValue("@EST_REV_NO", Me.EST_REV_NO.Text)
                        delete_cmd.ExecuteNonQuery()
                        ' This line's design is also deleted by its own number.
                        Call DELETE_DESIGN_DB(_ESTIMATE_AUTO_SEARCH_REC(IDX).PRJ_NO)
                        ' Setting this to False means later records are still searched and
                        ' written, but not saved.
                        SAVE_YES = False
                    End If
                End If

            Else
                ' On failure, only the first column whose input value is "검색결과" receives the
                ' status text.
                If _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과 IsNot Nothing Then
                    COULUMN = _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과_COULUMN
                    For i = 0 To _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과.GetUpperBound(0)
                        If _ESTIMATE_AUTO_SEARCH_REC(IDX).검색결과(i) = "검색결과" Then
                            EXCELL_CELL_EDIT(COULUMN + i, IDX + 2, KEY_DATA, ExcelApp, mysheet)
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        ' Shown after the loop even when some records failed, since failures only appear in the
        ' sheet.
        MsgBox("자동검색이 완료되었습니다.")
        Exit Sub
ERROR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]")
        End If
        ' Closes the reader if an error left it open.
        If readerA IsNot Nothing AndAlso Not readerA.IsClosed Then
            readerA.Close()
        End If

    End Sub

    ''' <summary>
    ''' Exports the grid contents to Excel.
    ''' </summary>
    Private Sub BT엑셀로_Click(sender As System.Object, e As System.EventArgs) Handles BT엑셀로.Click
        TOEXCELL_GRID(DataGridView)
    End Sub
End Class
