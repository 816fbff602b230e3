' Drives the estimate form's grid and entry fields: selecting a grid row passes each entry control
' to Grid_Data with the column of the same name, fills blank motor fields with defaults, loads the
' customer contact details and the estimate file path, and then recalculates the negotiation rate.
' A colouring pass over every row marks five status columns, and it runs again after each sort.
' Combo and checkbox handlers keep dependent fields in step, for example motor protection
' following the maker. The selection and confirm handlers do nothing unless FOAM_LODING is True,
' and they also skip while 현장명_검색중 is True, which the new-registration button sets around
' DATA_DISP. Registration runs only after a project-name search and the user's confirmations, then
' calls 견적서_추가등록 and writes a login-history entry.
Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every grid row and recolours five columns one at a time, so its cost grows with the
    ''' row count; an empty grid is left untouched.
    ''' </summary>
    Sub 중요견적표시()
        If DataGridView.RowCount > 0 Then
            For i = 0 To DataGridView.RowCount - 1
                '중요자료 색상표시
                ' The same buffer is reused for each column, so the form's EST_IMPOTANT box keeps the
                ' selected row's flag; Val treats blank or non-numeric text as 0, which leaves the
                ' cell white.
                Dim TMP_VAL As String = 0
                Call Grid_Data(TMP_VAL, DataGridView, "EST_IMPOTANT", i)
                ' For example, a flag of "1" colours the cell red, while "0" or blank text gives
                ' Val 0 and a white cell.
                If Val(TMP_VAL) > 0 Then
                    DataGridView.Item(DataGridView.Columns("EST_IMPOTANT").Index, i).Style.BackColor = Color.Red
                Else
                    DataGridView.Item(DataGridView.Columns("EST_IMPOTANT").Index, i).Style.BackColor = Color.White
                End If


                '개정자료 색상표시
                Call Grid_Data(TMP_VAL, DataGridView, "EST_REV_NO", i)
                If Val(TMP_VAL) > 0 Then
                    DataGridView.Item(DataGridView.Columns("EST_REV_NO").Index, i).Style.BackColor = Color.YellowGreen
                Else
                    DataGridView.Item(DataGridView.Columns("EST_REV_NO").Index, i).Style.BackColor = Color.White
                End If

                '수주확정 색상표시
                Call Grid_Data(TMP_VAL, DataGridView, "EST_CONFIRM", i)
                If Val(TMP_VAL) > 0 Then
                    DataGridView.Item(DataGridView.Columns("EST_CONFIRM").Index, i).Style.BackColor = Color.YellowGreen
                Else
                    DataGridView.Item(DataGridView.Columns("EST_CONFIRM").Index, i).Style.BackColor = Color.White
                End If


                '수주예상 색상표시
                Call Grid_Data(TMP_VAL, DataGridView, "EST_CONT_EXPECT", i)
                If Val(TMP_VAL) > 0 Then
                    DataGridView.Item(DataGridView.Columns("EST_CONT_EXPECT").Index, i).Style.BackColor = Color.Yellow
                Else
                    DataGridView.Item(DataGridView.Columns("EST_CONT_EXPECT").Index, i).Style.BackColor = Color.White
                End If

                '하자이행색상표시
                Call Grid_Data(TMP_VAL, DataGridView, "EST_TRIAL_RUN_AMT", i)
                ' This column is tested for a percent sign, not by value: "5%" turns yellow-green,
                ' while a plain amount such as "500000" stays white.
                If TMP_VAL.Contains("%") Then
                    DataGridView.Item(DataGridView.Columns("EST_TRIAL_RUN_AMT").Index, i).Style.BackColor = Color.YellowGreen
                Else
                    DataGridView.Item(DataGridView.Columns("EST_TRIAL_RUN_AMT").Index, i).Style.BackColor = Color.White
                End If

            Next
        End If

    End Sub
    ''' <summary>
    ''' Choosing "없음" also sets the percentage box to "없음", so the two never disagree; other choices
    ''' leave the percentage as it was.
    ''' </summary>
    Private Sub 하자이행_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EST_INSURE_AFTER_PAY.SelectedIndexChanged
        If EST_INSURE_AFTER_PAY.Text = "없음" Then
            EST_INSURE_AFTER_PAY_PERCENT.Text = "없음"
        End If
    End Sub
    Private Sub 견적적용_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EST_PRICE_TYPE.SelectedIndexChanged

        ' Val returns 0 for blank or non-numeric text, so "abc", "0" or "-3" all become 1 and the
        ' percentage is never zero or negative after a price-type change.
        If Val(EST_PRICE_PERCENT.Text) <= 0 Then EST_PRICE_PERCENT.Text = 1
    End Sub

    ''' <summary>
    ''' Sorting changes which record sits at each row index, so the colours are recomputed for the
    ''' new order.
    ''' </summary>
    Private Sub DataGridView_Sorted(sender As Object, e As EventArgs) Handles DataGridView.Sorted
        Call 중요견적표시()
    End Sub

    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        ' Leaves the entry fields alone unless FOAM_LODING is True, and while a project-name
        ' search runs DATA_DISP, so a reload does not overwrite what the user typed.
        If FOAM_LODING = False Then Exit Sub
        If 현장명_검색중 = True Then Exit Sub

        Dim TMP_SELECT_STR As String = SELECT_STR

        Call Grid_Data(EST_NO.Text, DataGridView, "EST_NO")
        Call Grid_Data(EST_NO, DataGridView, "EST_NO")
        Call Grid_Data(EST_REV_NO, DataGridView, "EST_REV_NO")
        Call Grid_Data(CUST_NAME, DataGridView, "CUST_NAME")
        Call Grid_Data(EST_DATE, DataGridView, "EST_DATE")
        Call Grid_Data(EST_PROJECT_NAME, DataGridView, "EST_PROJECT_NAME")
        Call Grid_Data(CUST_PRODUCT, DataGridView, "CUST_PRODUCT")
        Call Grid_Data(EST_USER, DataGridView, "EST_USER")
        Call Grid_Data(CUST_USER_NAME, DataGridView, "CUST_USER_NAME")

        Call Grid_Data(EST_AMT, DataGridView, "EST_AMT")
        Call Grid_Data(EST_AMT_NEGO, DataGridView, "EST_AMT_NEGO")
        Call Grid_Data(EST_CONFIRM, DataGridView, "EST_CONFIRM")
        Call Grid_Data(EST_PRODUCT, DataGridView, "EST_PRODUCT")
        Call Grid_Data(EST_QTY, DataGridView, "EST_QTY")
        Call Grid_Data(EST_REMARK, DataGridView, "EST_REMARK")
        Call Grid_Data(EST_COMPUTER, DataGridView, "EST_COMPUTER")
        Call Grid_Data(EST_DATE_UPDATE, DataGridView, "EST_DATE_UPDATE")
        Call Grid_Data(EST_FILE_NAME, DataGridView, "EST_FILE_NAME")
        Call Grid_Data(EST_VAT, DataGridView, "EST_VAT")
        ' These calls come after EST_CONFIRM, whose CheckedChanged handler rewrites EST_IMPOTANT
        ' and EST_CONT_EXPECT, so the row's own columns are applied after that handler has run.
        Call Grid_Data(EST_IMPOTANT, DataGridView, "EST_IMPOTANT")

        Call Grid_Data(EST_MOTOR_PURCHAGE, DataGridView, "EST_MOTOR_PURCHAGE")
        Call Grid_Data(EST_MOTOR_HZ, DataGridView, "EST_MOTOR_HZ")
        Call Grid_Data(EST_DELIVERY, DataGridView, "EST_DELIVERY")
        Call Grid_Data(EST_DELIVERY_PLACE, DataGridView, "EST_DELIVERY_PLACE")
        Call Grid_Data(EST_DELIVERY_TYPE, DataGridView, "EST_DELIVERY_TYPE")
        Call Grid_Data(EST_TRIAL_RUN, DataGridView, "EST_TRIAL_RUN")

        Call Grid_Data(EST_TRIAL_RUN_AMT, DataGridView, "EST_TRIAL_RUN_AMT")
        Call Grid_Data(EST_PAYMENT, DataGridView, "EST_PAYMENT")
        Call Grid_Data(EST_PAYMENT_TYPE, DataGridView, "EST_PAYMENT_TYPE")
        Call Grid_Data(EST_PAYMENT_DEADLINE, DataGridView, "EST_PAYMENT_DEADLINE")
        Call Grid_Data(EST_INSURE_CONT, DataGridView, "EST_INSURE_CONT")

        Call Grid_Data(EST_INSURE_PRE_PAY, DataGridView, "EST_INSURE_PRE_PAY")
        Call Grid_Data(EST_INSURE_AFTER_PAY, DataGridView, "EST_INSURE_AFTER_PAY")
        Call Grid_Data(EST_INSURE_AFTER_PAY_PERCENT, DataGridView, "EST_INSURE_AFTER_PAY_PERCENT")
        Call Grid_Data(EST_PRICE_TYPE, DataGridView, "EST_PRICE_TYPE")
        Call Grid_Data(EST_PRICE_PERCENT, DataGridView, "EST_PRICE_PERCENT")
        Call Grid_Data(EST_CONT_EXPECT, DataGridView, "EST_CONT_EXPECT")

        Call Grid_Data(CUST_GROUP, DataGridView, "CUST_GROUP")


        Call Grid_Data(EST_MOTOR_MAKER_1, DataGridView, "EST_MOTOR_MAKER_1")
        Call Grid_Data(EST_MOTOR_MAKER_3, DataGridView, "EST_MOTOR_MAKER_3")
        Call Grid_Data(EST_MOTOR_PROTECTION_1, DataGridView, "EST_MOTOR_PROTECTION_1")
        Call Grid_Data(EST_MOTOR_PROTECTION_3, DataGridView, "EST_MOTOR_PROTECTION_3")
        Call Grid_Data(EST_VOLT_1, DataGridView, "EST_VOLT_1")

        Call Grid_Data(EST_VOLT_3, DataGridView, "EST_VOLT_3")
        Call Grid_Data(EST_REMARK_1, DataGridView, "EST_REMARK_1")

        Call Grid_Data(SPECIAL_MOTOR, DataGridView, "SPECIAL_MOTOR")
        Call Grid_Data(SPECIAL_MOTOR_PRICE_UP, DataGridView, "SPECIAL_MOTOR_PRICE_UP")

        ' A row with blank motor columns gets these defaults, so the motor tab never shows empty
        ' maker, protection or voltage boxes.
        If EST_MOTOR_MAKER_1.Text = "" Then EST_MOTOR_MAKER_1.Text = "정우전기"
        If EST_MOTOR_MAKER_3.Text = "" Then EST_MOTOR_MAKER_3.Text = "HYOSUNG"
        If EST_MOTOR_PROTECTION_1.Text = "" Then EST_MOTOR_PROTECTION_1.Text = "IP54"
        If EST_MOTOR_PROTECTION_3.Text = "" Then EST_MOTOR_PROTECTION_3.Text = "IP54"
        If EST_VOLT_1.Text = "" Then EST_VOLT_1.Text = "220"
        If EST_VOLT_3.Text = "" Then EST_VOLT_3.Text = "380"

        ' The stored date is split by position: characters 1–4 are the year, 5–6 the month and 7–8
        ' the day; CDate throws if the joined text is not a valid date.
        Dim EST_DATE_ As Date = CDate(Mid(EST_DATE, 1, 4) & "-" & Mid(EST_DATE, 5, 2) & "-" & Mid(EST_DATE, 7, 2))
        TB견적일_C.SetDate(EST_DATE_)

        Call LOAD_고객담당전화번호(CUST_NAME.Text, CUST_USER_NAME.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text)


        ' The path comes from the estimate number and revision and is kept in OPEN견적서화일 as well as
        ' shown; a yellow box means a file already exists at that path.
        OPEN견적서화일 = 견적서_FILE_(EST_NO.Text, EST_REV_NO.Text)
        EST_FILE_NAME.Text = OPEN견적서화일
        If FileIO.FileSystem.GetFileInfo(OPEN견적서화일).Exists Then
            EST_FILE_NAME.BackColor = Color.Yellow
        Else
            EST_FILE_NAME.BackColor = BackColor
        End If

        ' Runs last, after the amount and negotiated-amount fields for the new row have been
        ' loaded.
        Call 네고율계산()

    End Sub

    ''' <summary>
    ''' A maker change resets both voltages to 220 and 380 and chooses the protection class by a
    ''' case-insensitive substring match, with the first match winning; an unlisted maker keeps the
    ''' previous protection text.
    ''' </summary>
    Private Sub cboMotorProd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EST_MOTOR_MAKER_1.SelectedIndexChanged
        EST_VOLT_1.Text = "220"
        EST_VOLT_3.Text = "380"
        If UCase(EST_MOTOR_MAKER_1.Text).Contains("HYOSUNG") Then
            EST_MOTOR_PROTECTION_1.Text = "IP54"
        ElseIf UCase(EST_MOTOR_MAKER_1.Text).Contains("HYUNDAI") Then
            EST_MOTOR_PROTECTION_1.Text = "IP55"
        ElseIf UCase(EST_MOTOR_MAKER_1.Text).Contains("HIGEN") Then
            EST_MOTOR_PROTECTION_1.Text = "IP22"
        ElseIf UCase(EST_MOTOR_MAKER_1.Text).Contains("삼화엠테크") Then
            EST_MOTOR_PROTECTION_1.Text = "IP55"
        End If
    End Sub
    Private Sub CB고객담당자_TextChanged(sender As Object, e As EventArgs) Handles CUST_USER_NAME.TextChanged
        ' Compares the typed name with each registered item and stops at the first match; only
        ' when the last item also fails is the name marked as unregistered, and an empty item list
        ' changes no colours.
        For i = 0 To CUST_USER_NAME.Items.Count - 1
            If CUST_USER_NAME.Text = CStr(CUST_USER_NAME.Items(i)) Then
                CUST_USER_NAME.BackColor = Color.White
                ToolTip1.SetToolTip(CUST_USER_NAME, "담당자에 등록된 담당자입니다")

                TB직급.BackColor = Color.White

                Exit For
            Else
                If i = CUST_USER_NAME.Items.Count - 1 Then
                    CUST_USER_NAME.BackColor = Color.Yellow
                    ToolTip1.SetToolTip(CUST_USER_NAME, "담당자에 등록 안된 담당자입니다" & vbCrLf & "담당자등록을 하세요")

                    TB직급.Text = "미등록"
                    TB직급.BackColor = Color.Red

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Checking the confirm box marks the estimate "수주확정" and clears the important flag; unchecking
    ''' sets "수주미정" but leaves the flag alone.
    ''' </summary>
    Private Sub CB수주여부_CheckedChanged(sender As Object, e As EventArgs) Handles EST_CONFIRM.CheckedChanged
        If FOAM_LODING = False Then Exit Sub
        If 현장명_검색중 = True Then Exit Sub
        If EST_CONFIRM.Checked Then
            EST_CONT_EXPECT.Text = "수주확정"
            EST_IMPOTANT.Checked = False
        Else
            EST_CONT_EXPECT.Text = "수주미정"
        End If

    End Sub

    Private Sub TB비고_TextChanged(sender As Object, e As EventArgs) Handles EST_REMARK.TextChanged, EST_REMARK_1.TextChanged

        ' The consultation tab label turns red while either remark box has text, which tells the
        ' user there are notes on tab 2.
        If (EST_REMARK.Text <> "") Or (EST_REMARK_1.Text <> "") Then
            견적상담_.ForeColor = Color.Red
        Else
            견적상담_.ForeColor = Color.Black
        End If
    End Sub
    Private Sub 견적상담__Click(sender As Object, e As EventArgs) Handles 견적상담_.Click
        TabControl1.SelectedIndex = 2
    End Sub
    Private Sub 모터사양_Click(sender As Object, e As EventArgs) Handles 모터사양.Click
        TabControl1.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Reloads the customer list into both the search combo and the entry combo so that the two
    ''' lists match.
    ''' </summary>
    Private Sub BT_CUST_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_CUST_SEARCH.Click
        Call LOAD_거래처(Cb거래처_검색)
        Call LOAD_거래처(CUST_NAME)
    End Sub

    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        ' Both the project name and its search text are required. If only the name is filled, it
        ' is copied into the search box and searched, and the user must press the button again.
        If EST_PROJECT_NAME.Text = "" Or EST_PROJECT_NAME_SEARCH.Text = "" Then
            If EST_PROJECT_NAME.Text <> "" Then
                MsgBox("현장명을 검색후 신규작성 바랍니다.")
                EST_PROJECT_NAME_SEARCH.Text = EST_PROJECT_NAME.Text
                현장명_검색중 = True
                Call DATA_DISP(True)
                현장명_검색중 = False


            Else
                MsgBox("현장명을 입력하세요.")
            End If

            EST_PROJECT_NAME_SEARCH.Focus()
            Exit Sub

        Else
            ' With an empty grid and differing texts, the search is run and the method exits.
            ' Matching texts, or a grid with rows, only ask the user to confirm the project name.
            If DataGridView.RowCount <= 0 Then
                If EST_PROJECT_NAME_SEARCH.Text = EST_PROJECT_NAME.Text Then
                    If MsgBox("현장명을 확인하셨나요?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub

                Else
                    EST_PROJECT_NAME_SEARCH.Text = EST_PROJECT_NAME.Text
                    현장명_검색중 = True
                    Call DATA_DISP(True)
                    현장명_검색중 = False



                    Exit Sub
                End If
            Else
                If MsgBox("현장명을 확인하셨나요?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub

            End If

        End If

        If CUST_NAME.Text = "" Or EST_USER.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Exit Sub
        End If
        ' A filled estimate number means an existing row is loaded, so the user must confirm
        ' before a copy is saved as a new estimate.
        If EST_NO.Text <> "" Then
            If MsgBox("신규로 등록하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        End If


        ' The revision box is cleared just before the save, so the save never runs with it
        ' checked.
        CBRevision.Checked = False

        Call 견적서_추가등록()

        Call USER_LOGIN_HST("견적서관리", "신규등록")

    End Sub

End Class
