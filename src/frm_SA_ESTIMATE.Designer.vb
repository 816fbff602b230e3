<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_ESTIMATE
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As SergeUtils.EasyCompletionComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents EST_PROJECT_NAME_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents TB견적서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents CUST_USER_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents EST_USER As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB견적일_C As System.Windows.Forms.MonthCalendar
    Friend WithEvents EST_PROJECT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents EST_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CUST_NAME As SergeUtils.EasyCompletionComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CBRevision As System.Windows.Forms.CheckBox
    Friend WithEvents EST_PRODUCT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB발주예정일_C As System.Windows.Forms.MonthCalendar
    Friend WithEvents EST_CONFIRM As System.Windows.Forms.CheckBox
    Friend WithEvents EST_REMARK As System.Windows.Forms.TextBox
    Friend WithEvents EST_AMT_NEGO As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents EST_AMT As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents TB견적종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB견적시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents EST_REV_NO As System.Windows.Forms.TextBox
    Friend WithEvents BT견적서열기 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents EST_COMPUTER As System.Windows.Forms.Label
    Friend WithEvents EST_FILE_NAME As System.Windows.Forms.Label
    Friend WithEvents EST_DATE_UPDATE As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EST_QTY As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents 복사생성 As System.Windows.Forms.Button
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents EST_VAT As System.Windows.Forms.CheckBox
    Friend WithEvents 견적금액가져오기 As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TB영업직급 As System.Windows.Forms.Label
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CB중요견적검색 As System.Windows.Forms.CheckBox
    Friend WithEvents EST_IMPOTANT As System.Windows.Forms.CheckBox
    Friend WithEvents EST_DELIVERY_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents EST_MOTOR_HZ As System.Windows.Forms.ComboBox
    Friend WithEvents EST_MOTOR_PURCHAGE As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents EST_PAYMENT As System.Windows.Forms.ComboBox
    Friend WithEvents EST_TRIAL_RUN As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents EST_PAYMENT_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents EST_TRIAL_RUN_AMT As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents EST_PRICE_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents EST_INSURE_CONT As System.Windows.Forms.ComboBox
    Friend WithEvents EST_INSURE_PRE_PAY As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents EST_INSURE_AFTER_PAY As System.Windows.Forms.ComboBox
    Friend WithEvents EST_INSURE_AFTER_PAY_PERCENT As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents EST_PAYMENT_DEADLINE As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents EST_PRICE_PERCENT As System.Windows.Forms.TextBox
    Friend WithEvents EST_CONT_EXPECT As System.Windows.Forms.ComboBox
    Friend WithEvents CUST_GROUP As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents SPECIAL_MOTOR As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents EST_REMARK_1 As System.Windows.Forms.TextBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents 견적상담_ As System.Windows.Forms.Label
    Friend WithEvents 모터사양 As System.Windows.Forms.Label
    Friend WithEvents CUST_PRODUCT As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents EST_DELIVERY As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents EST_DELIVERY_PLACE As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents BTN_자동생성_견적서 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BT_CUST_SEARCH As System.Windows.Forms.Button
End Class
