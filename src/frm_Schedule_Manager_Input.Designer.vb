<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Schedule_Manager_Input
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.S_DATE = New System.Windows.Forms.DateTimePicker
        Me.E_DATE = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.USER_NAME = New System.Windows.Forms.ComboBox
        Me.CUSTOMER = New System.Windows.Forms.ComboBox
        Me.JOB_GUBUN = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.UploadPannel = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TOEXCELL = New System.Windows.Forms.Button
        Me.PROJECT_NAME = New System.Windows.Forms.TextBox
        Me.SCHEDUL_NO = New System.Windows.Forms.TextBox
        Me.BTN_DELETE = New System.Windows.Forms.Button
        Me.CONTENTS = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BT_UPDATE = New System.Windows.Forms.Button
        Me.btADD = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.USER_NAME_검색 = New System.Windows.Forms.ComboBox
        Me.JOB_GUBUN_검색 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PROJECT_NAME_검색 = New System.Windows.Forms.TextBox
        Me.S_DATE_검색 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.CUSTOMER_검색 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.S_TIME = New System.Windows.Forms.TextBox
        Me.E_TIME = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.E_TIME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.S_TIME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.S_DATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.E_DATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.USER_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CUSTOMER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.JOB_GUBUN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UploadPannel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TOEXCELL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PROJECT_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SCHEDUL_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CONTENTS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(1129, 736)
        Me.SplitContainer1.SplitterDistance = 317
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1129, 317)
        Me.DataGridView.TabIndex = 82
        '
        'S_DATE
        '
        Me.S_DATE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.S_DATE.Location = New System.Drawing.Point(86, 58)
        Me.S_DATE.Name = "S_DATE"
        Me.S_DATE.Size = New System.Drawing.Size(106, 21)
        Me.S_DATE.TabIndex = 264
        Me.S_DATE.Tag = "[Date]"
        '
        'E_DATE
        '
        Me.E_DATE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.E_DATE.Location = New System.Drawing.Point(207, 58)
        Me.E_DATE.Name = "E_DATE"
        Me.E_DATE.Size = New System.Drawing.Size(106, 21)
        Me.E_DATE.TabIndex = 265
        Me.E_DATE.Tag = "[Date]"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(192, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 12)
        Me.Label17.TabIndex = 263
        Me.Label17.Text = "~"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'USER_NAME
        '
        Me.USER_NAME.FormattingEnabled = True
        Me.USER_NAME.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.USER_NAME.Location = New System.Drawing.Point(86, 147)
        Me.USER_NAME.Name = "USER_NAME"
        Me.USER_NAME.Size = New System.Drawing.Size(145, 20)
        Me.USER_NAME.TabIndex = 261
        '
        'CUSTOMER
        '
        Me.CUSTOMER.FormattingEnabled = True
        Me.CUSTOMER.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CUSTOMER.Location = New System.Drawing.Point(86, 174)
        Me.CUSTOMER.Name = "CUSTOMER"
        Me.CUSTOMER.Size = New System.Drawing.Size(370, 20)
        Me.CUSTOMER.TabIndex = 159
        '
        'JOB_GUBUN
        '
        Me.JOB_GUBUN.FormattingEnabled = True
        Me.JOB_GUBUN.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.JOB_GUBUN.Location = New System.Drawing.Point(86, 32)
        Me.JOB_GUBUN.Name = "JOB_GUBUN"
        Me.JOB_GUBUN.Size = New System.Drawing.Size(145, 20)
        Me.JOB_GUBUN.TabIndex = 260
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 259
        Me.Label15.Text = "업무구분"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(473, 9)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(644, 389)
        Me.UploadPannel.TabIndex = 255
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "담당자"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOEXCELL
        '
        Me.TOEXCELL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOEXCELL.Location = New System.Drawing.Point(353, 338)
        Me.TOEXCELL.Name = "TOEXCELL"
        Me.TOEXCELL.Size = New System.Drawing.Size(98, 34)
        Me.TOEXCELL.TabIndex = 16
        Me.TOEXCELL.Text = "엑셀로보내기"
        Me.TOEXCELL.UseVisualStyleBackColor = False
        '
        'PROJECT_NAME
        '
        Me.PROJECT_NAME.Location = New System.Drawing.Point(86, 197)
        Me.PROJECT_NAME.Name = "PROJECT_NAME"
        Me.PROJECT_NAME.Size = New System.Drawing.Size(370, 21)
        Me.PROJECT_NAME.TabIndex = 5
        '
        'SCHEDUL_NO
        '
        Me.SCHEDUL_NO.Enabled = False
        Me.SCHEDUL_NO.Location = New System.Drawing.Point(86, 5)
        Me.SCHEDUL_NO.Name = "SCHEDUL_NO"
        Me.SCHEDUL_NO.Size = New System.Drawing.Size(145, 21)
        Me.SCHEDUL_NO.TabIndex = 0
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(232, 338)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 15
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'CONTENTS
        '
        Me.CONTENTS.Location = New System.Drawing.Point(86, 224)
        Me.CONTENTS.Multiline = True
        Me.CONTENTS.Name = "CONTENTS"
        Me.CONTENTS.Size = New System.Drawing.Size(370, 102)
        Me.CONTENTS.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "내용"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "거래처명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "날짜"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "일정번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(128, 338)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 14
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(14, 338)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 13
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.USER_NAME_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.JOB_GUBUN_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PROJECT_NAME_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.S_DATE_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CUSTOMER_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1129, 806)
        Me.SplitContainer2.SplitterDistance = 66
        Me.SplitContainer2.TabIndex = 1
        '
        'USER_NAME_검색
        '
        Me.USER_NAME_검색.FormattingEnabled = True
        Me.USER_NAME_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.USER_NAME_검색.Location = New System.Drawing.Point(441, 9)
        Me.USER_NAME_검색.Name = "USER_NAME_검색"
        Me.USER_NAME_검색.Size = New System.Drawing.Size(145, 20)
        Me.USER_NAME_검색.TabIndex = 263
        '
        'JOB_GUBUN_검색
        '
        Me.JOB_GUBUN_검색.FormattingEnabled = True
        Me.JOB_GUBUN_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.JOB_GUBUN_검색.Location = New System.Drawing.Point(70, 35)
        Me.JOB_GUBUN_검색.Name = "JOB_GUBUN_검색"
        Me.JOB_GUBUN_검색.Size = New System.Drawing.Size(187, 20)
        Me.JOB_GUBUN_검색.TabIndex = 262
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 261
        Me.Label16.Text = "업무구분"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(394, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PROJECT_NAME_검색
        '
        Me.PROJECT_NAME_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.PROJECT_NAME_검색.Location = New System.Drawing.Point(312, 34)
        Me.PROJECT_NAME_검색.Name = "PROJECT_NAME_검색"
        Me.PROJECT_NAME_검색.Size = New System.Drawing.Size(274, 21)
        Me.PROJECT_NAME_검색.TabIndex = 129
        '
        'S_DATE_검색
        '
        Me.S_DATE_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.S_DATE_검색.Location = New System.Drawing.Point(312, 9)
        Me.S_DATE_검색.Name = "S_DATE_검색"
        Me.S_DATE_검색.Size = New System.Drawing.Size(77, 21)
        Me.S_DATE_검색.TabIndex = 127
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(277, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "날짜"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(260, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 130
        Me.Label13.Text = "현장명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(609, 11)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 131
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(609, 32)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 13
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'CUSTOMER_검색
        '
        Me.CUSTOMER_검색.FormattingEnabled = True
        Me.CUSTOMER_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CUSTOMER_검색.Location = New System.Drawing.Point(70, 9)
        Me.CUSTOMER_검색.Name = "CUSTOMER_검색"
        Me.CUSTOMER_검색.Size = New System.Drawing.Size(187, 20)
        Me.CUSTOMER_검색.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "거래처"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'S_TIME
        '
        Me.S_TIME.Location = New System.Drawing.Point(86, 84)
        Me.S_TIME.Name = "S_TIME"
        Me.S_TIME.Size = New System.Drawing.Size(63, 21)
        Me.S_TIME.TabIndex = 268
        '
        'E_TIME
        '
        Me.E_TIME.Location = New System.Drawing.Point(86, 111)
        Me.E_TIME.Name = "E_TIME"
        Me.E_TIME.Size = New System.Drawing.Size(63, 21)
        Me.E_TIME.TabIndex = 270
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 12)
        Me.Label10.TabIndex = 271
        Me.Label10.Text = "시작시간 "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 12)
        Me.Label5.TabIndex = 272
        Me.Label5.Text = "~ 종료시간"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Schedule_Manager_Input
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1129, 806)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_Schedule_Manager_Input"
        Me.Text = "일정관리등록"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CONTENTS As System.Windows.Forms.TextBox
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents PROJECT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents SCHEDUL_NO As System.Windows.Forms.TextBox
    Friend WithEvents TOEXCELL As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents CUSTOMER_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PROJECT_NAME_검색 As System.Windows.Forms.TextBox
    Friend WithEvents S_DATE_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CUSTOMER As System.Windows.Forms.ComboBox
    Friend WithEvents JOB_GUBUN As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents JOB_GUBUN_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents USER_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents USER_NAME_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents S_DATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents E_DATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents E_TIME As System.Windows.Forms.TextBox
    Friend WithEvents S_TIME As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
