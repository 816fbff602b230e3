' Code-behind for the estimate form's search and entry controls, run when the form loads. On load
' it makes every ComboBox put its caret at the end when it loses focus, and loads the
' database-bound fields and the staff and customer lists. It then applies any values passed in
' through the CONNECT globals and creates the upload panel helper. Pressing Enter in any of the
' search inputs, or clicking the search button, runs DATA_DISP(False). Picking a customer reloads
' that customer's contact list.
Imports System.Data.OleDb
Partial Public Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents EST_MOTOR_MAKER_1 As System.Windows.Forms.ComboBox
    Public WithEvents EST_VOLT_1 As System.Windows.Forms.TextBox
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents EST_VOLT_3 As System.Windows.Forms.TextBox
    Public WithEvents EST_MOTOR_PROTECTION_1 As System.Windows.Forms.ComboBox
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents SPECIAL_MOTOR_PRICE_UP As System.Windows.Forms.TextBox
    Public WithEvents EST_MOTOR_MAKER_3 As System.Windows.Forms.ComboBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents EST_MOTOR_PROTECTION_3 As System.Windows.Forms.ComboBox
    Public WithEvents Label45 As System.Windows.Forms.Label

    Sub My_AddHandler_INIT(ByVal Parent As Control)
        Dim uctrlName As String
        For Each ctl As Control In Parent.Controls
            uctrlName = UCase(ctl.Name)
            ' A control that has children is only recursed into and is never hooked itself, so
            ' nested panels and group boxes are covered at any depth.
            If ctl.Controls.Count > 0 Then
                My_AddHandler_INIT(ctl)
            ElseIf TypeOf ctl Is ComboBox Then
                Dim K = CType(ctl, ComboBox)
                AddHandler K.LostFocus, AddressOf Combo_LostFocus
            End If
        Next
    End Sub
    Private Sub Combo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Txb As ComboBox = sender
        ' Moves the caret to just after the last character, e.g. to position 5 for "ABCDE".
        Txb.SelectionStart = Txb.Text.Length
    End Sub

    Sub _COMBO_LIST_AddHandler(ByVal Parent As Control)
        Dim uctrlName As String

        Dim TXT As Control
        Dim CMD As ComboBox
        Dim chk As CheckBox
        Dim OPT As RadioButton
        For Each ctl As Control In Parent.Controls
            uctrlName = UCase(ctl.Name)
            ' Uses the same recursive walk as My_AddHandler_INIT and sorts each leaf control by
            ' type.
            If ctl.Controls.Count > 0 Then
                _COMBO_LIST_AddHandler(ctl)
            ElseIf TypeOf ctl Is TextBox Then
                TXT = ctl
            ElseIf TypeOf ctl Is ComboBox Then
                CMD = CType(ctl, ComboBox)

            ElseIf TypeOf ctl Is CheckBox Then
                chk = CType(ctl, CheckBox)
            ElseIf TypeOf ctl Is RadioButton Then
                OPT = CType(ctl, RadioButton)

            End If
        Next
    End Sub
    Private Sub frm_견적서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Handlers are attached before the lists are filled, so they cover every ComboBox that
        ' exists on the form at this point.
        My_AddHandler_INIT(Me)
        Call FORM_LOAD_DB(Me, TABLE_SALE_ESTIMATE_T, _AHU_DEF_TABLE_T_REC, ToolTip1, False)
        영업공통모듈.LOAD_사내담당자(Cb담당자검색, False, Main_Function._담당자구분.영업담당)
        영업공통모듈.LOAD_사내담당자(EST_USER, True, Main_Function._담당자구분.영업담당)
        영업공통모듈.LOAD_거래처(Cb거래처_검색, False)
        영업공통모듈.LOAD_거래처(CUST_NAME, False)
        EST_USER.Text = USER_REC.USER_NAME
        ' Values of CONNECT other than 1 or 2 fall through CONNECT_FRM without changing anything.
        If CONNECT > 0 Then Call CONNECT_FRM()
        Call _COMBO_LIST_AddHandler(Me)
        ' The upload helper is created only the first time and then reused on later loads.
        If My_UPLOAD_FILE Is Nothing Then
            My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "견적서", EST_NO, EST_REV_NO, "")
        End If
        ' Set only after every load step above has run.
        FOAM_LODING = True
    End Sub
    Public Sub CONNECT_FRM()
        ' Mode 1 searches by a passed-in estimate number, and mode 2 prefills the customer,
        ' contact and user fields without searching.
        If CONNECT = 1 Then
            TB견적서번호검색.Text = CONNECT_번호검색
            Call DATA_DISP(False)
        ElseIf CONNECT = 2 Then
            CUST_NAME.Text = CONNECT_거래처
            CUST_USER_NAME.Text = CONNECT_고객담당자
            EST_USER.Text = CONNECT_번호검색
        End If
    End Sub
    ''' <summary>
    ''' A single handler is shared by seven search inputs, and Enter in any of them searches and
    ''' then moves focus to CUST_NAME.
    ''' </summary>
    Private Sub Cb거래처_검색_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cb거래처_검색.KeyUp, Cb담당자검색.KeyUp, EST_PROJECT_NAME_SEARCH.KeyUp, TB견적서번호검색.KeyUp, Cb고객담당자검색.KeyUp, TB견적종료일.KeyUp, TB견적시작일.KeyUp
        If e.KeyCode = Keys.Enter Then
            Call DATA_DISP(False)
            CUST_NAME.Focus()
        End If
    End Sub
    Private Sub Cb거래처_검색_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cb거래처_검색.SelectedIndexChanged
        영업공통모듈.LOAD_거래처담당자(Cb거래처_검색.Text, Cb고객담당자검색)
        ' Cleared after the reload so that a contact from the previously chosen customer is not
        ' left in the box.
        Cb고객담당자검색.Text = ""
    End Sub
    Private Sub Cb거래처_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CUST_NAME.SelectedIndexChanged
        영업공통모듈.LOAD_거래처담당자(CUST_NAME.Text, CUST_USER_NAME)
        ' When the customer has no contacts, the contact fields go back to their placeholder
        ' captions, and when there are contacts they are left unchanged.
        If CUST_USER_NAME.Items.Count <= 0 Then
            TBTEL.Text = "TEL"
            TBFAX.Text = "FAX"
            TBHP.Text = "HP"
            TB메일.Text = "메일주소"
            TB고객부서.Text = "고객부서"
            CUST_USER_NAME.Text = ""
        End If
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        Call DATA_DISP(False)
        ' The search is logged only after the results are shown.
        Call USER_LOGIN_HST("견적서관리", "검색")
    End Sub
End Class
