Partial Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TB마력검색 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TB정압검색 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB도면번호검색 = New System.Windows.Forms.TextBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.BT엑셀로 = New System.Windows.Forms.Button
        Me.TB거래처 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB거래처_검색 = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TBRPM = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TBVOLT = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TBHZ = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TBP = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TBHP = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TB온도 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TB정압 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TB풍량 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TB규격 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TB도면선택 = New System.Windows.Forms.Button
        Me.TB도면 = New System.Windows.Forms.TextBox
        Me.TB주문서선택 = New System.Windows.Forms.Button
        Me.TB주문일련번호 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB도면번호 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TB주문서번호 = New System.Windows.Forms.TextBox
        Me.TBEQUIP = New System.Windows.Forms.TextBox
        Me.BT도면열기 = New System.Windows.Forms.Button
        Me.BT수정등록 = New System.Windows.Forms.Button
        Me.BT신규등록 = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.TB비고_검색 = New System.Windows.Forms.TextBox
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TB작성종료일 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TB작성시작일 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.TB모델검색 = New System.Windows.Forms.ComboBox
        Me.TBPROJECT검색 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB규격검색 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TB풍량검색 = New System.Windows.Forms.TextBox
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.Button12 = New System.Windows.Forms.Button
        Me.TB케이싱도면 = New System.Windows.Forms.CheckBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.TB날개도면 = New System.Windows.Forms.CheckBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.TB기타도면4 = New System.Windows.Forms.CheckBox
        Me.TBREVISION = New System.Windows.Forms.TextBox
        Me.TB기타도면3 = New System.Windows.Forms.CheckBox
        Me.TB축도면 = New System.Windows.Forms.CheckBox
        Me.TB기타도면2 = New System.Windows.Forms.CheckBox
        Me.TB기타도면명4 = New System.Windows.Forms.TextBox
        Me.TB기타도면명3 = New System.Windows.Forms.TextBox
        Me.TB외장_A = New System.Windows.Forms.TextBox
        Me.TB기타도면명2 = New System.Windows.Forms.TextBox
        Me.TBBOSS도면 = New System.Windows.Forms.CheckBox
        Me.TB기타도면명1 = New System.Windows.Forms.TextBox
        Me.TB기타도면1 = New System.Windows.Forms.CheckBox
        Me.TB외장_D1 = New System.Windows.Forms.TextBox
        Me.TBMOTOR도면 = New System.Windows.Forms.CheckBox
        Me.TB_MOTOR_DIR = New System.Windows.Forms.ComboBox
        Me.TBM_BASE도면 = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TB외장_D2 = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TB_MOTOR풀리외경 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TB_FAN풀리외경 = New System.Windows.Forms.TextBox
        Me.TB댐퍼 = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.TB조인트 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.TB소음기 = New System.Windows.Forms.ComboBox
        Me.TB_MOTOR풀리형식 = New System.Windows.Forms.TextBox
        Me.화면정리 = New System.Windows.Forms.Button
        Me.Label49 = New System.Windows.Forms.Label
        Me.BT도면삭제 = New System.Windows.Forms.Button
        Me.TB_FAN풀리형식 = New System.Windows.Forms.TextBox
        Me.TB모델 = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TBF_BEARING = New System.Windows.Forms.ComboBox
        Me.TB방향 = New System.Windows.Forms.TextBox
        Me.TB_샤프트길이 = New System.Windows.Forms.TextBox
        Me.TBM_BEARING = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TBDRIVER = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB_샤프트두께 = New System.Windows.Forms.TextBox
        Me.BT_EXIT = New System.Windows.Forms.Button
        Me.TBPROJECT = New System.Windows.Forms.TextBox
        Me.CB_IP등급 = New System.Windows.Forms.ComboBox
        Me.도면선등록 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TB도면선등록 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CB_냉각날개유무 = New System.Windows.Forms.CheckBox
        Me.내용복사BTN = New System.Windows.Forms.Button
        Me.TB비고3 = New System.Windows.Forms.TextBox
        Me.CB_방진종류 = New System.Windows.Forms.ComboBox
        Me.REVISION_ADD_SAVE = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CB_케이싱보온유무 = New System.Windows.Forms.CheckBox
        Me.TB작성자 = New System.Windows.Forms.TextBox
        Me.TB비고2 = New System.Windows.Forms.TextBox
        Me.CB_견적자동생성 = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TB방진 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB비고1 = New System.Windows.Forms.TextBox
        Me.도면유무 = New System.Windows.Forms.Label
        Me.TBIVD = New System.Windows.Forms.CheckBox
        Me.UploadPannel = New System.Windows.Forms.Panel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._첨부화일_OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TB마력검색
        '
        Me.TB마력검색.Location = New System.Drawing.Point(728, 43)
        Me.TB마력검색.Name = "TB마력검색"
        Me.TB마력검색.Size = New System.Drawing.Size(89, 21)
        Me.TB마력검색.TabIndex = 16
        Me.TB마력검색.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(700, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "마력"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압검색
        '
        Me.TB정압검색.Location = New System.Drawing.Point(728, 11)
        Me.TB정압검색.Name = "TB정압검색"
        Me.TB정압검색.Size = New System.Drawing.Size(89, 21)
        Me.TB정압검색.TabIndex = 14
        Me.TB정압검색.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(687, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "정압"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면번호검색
        '
        Me.TB도면번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB도면번호검색.Location = New System.Drawing.Point(64, 43)
        Me.TB도면번호검색.Name = "TB도면번호검색"
        Me.TB도면번호검색.Size = New System.Drawing.Size(77, 21)
        Me.TB도면번호검색.TabIndex = 8
        Me.TB도면번호검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB도면번호검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(1120, 39)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(85, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.TabStop = False
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(1120, 12)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(85, 23)
        Me.BT엑셀로.TabIndex = 41
        Me.BT엑셀로.TabStop = False
        Me.BT엑셀로.Text = "도면대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'TB거래처
        '
        Me.TB거래처.FormattingEnabled = True
        Me.TB거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처.Location = New System.Drawing.Point(84, 32)
        Me.TB거래처.Name = "TB거래처"
        Me.TB거래처.Size = New System.Drawing.Size(285, 20)
        Me.TB거래처.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(371, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 19)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "계약번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(23, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 19)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "업체명"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "도면번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처_검색
        '
        Me.TB거래처_검색.FormattingEnabled = True
        Me.TB거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처_검색.Location = New System.Drawing.Point(64, 12)
        Me.TB거래처_검색.Name = "TB거래처_검색"
        Me.TB거래처_검색.Size = New System.Drawing.Size(183, 20)
        Me.TB거래처_검색.TabIndex = 1
        Me.TB거래처_검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB거래처_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(384, 117)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 19)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "반부하"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(345, 90)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 19)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = "부하베어링"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(25, 245)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 19)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "RPM"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBRPM
        '
        Me.TBRPM.Location = New System.Drawing.Point(84, 245)
        Me.TBRPM.Name = "TBRPM"
        Me.TBRPM.Size = New System.Drawing.Size(163, 21)
        Me.TBRPM.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(410, 63)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 19)
        Me.Label29.TabIndex = 111
        Me.Label29.Text = "Volt"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBVOLT
        '
        Me.TBVOLT.Location = New System.Drawing.Point(443, 63)
        Me.TBVOLT.Name = "TBVOLT"
        Me.TBVOLT.Size = New System.Drawing.Size(158, 21)
        Me.TBVOLT.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(546, 36)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 19)
        Me.Label27.TabIndex = 109
        Me.Label27.Text = "Hz"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBHZ
        '
        Me.TBHZ.Location = New System.Drawing.Point(577, 36)
        Me.TBHZ.Name = "TBHZ"
        Me.TBHZ.Size = New System.Drawing.Size(30, 21)
        Me.TBHZ.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(484, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 19)
        Me.Label26.TabIndex = 107
        Me.Label26.Text = "P"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBP
        '
        Me.TBP.Location = New System.Drawing.Point(517, 36)
        Me.TBP.Name = "TBP"
        Me.TBP.Size = New System.Drawing.Size(23, 21)
        Me.TBP.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(369, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 19)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "전동기  HP"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBHP
        '
        Me.TBHP.Location = New System.Drawing.Point(443, 36)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(44, 21)
        Me.TBHP.TabIndex = 11
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(25, 217)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 19)
        Me.Label24.TabIndex = 103
        Me.Label24.Text = "온도"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB온도
        '
        Me.TB온도.Location = New System.Drawing.Point(84, 217)
        Me.TB온도.Name = "TB온도"
        Me.TB온도.Size = New System.Drawing.Size(163, 21)
        Me.TB온도.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(25, 189)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 19)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "정압"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압
        '
        Me.TB정압.Location = New System.Drawing.Point(84, 189)
        Me.TB정압.Name = "TB정압"
        Me.TB정압.Size = New System.Drawing.Size(163, 21)
        Me.TB정압.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(25, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 19)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "풍량"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB풍량
        '
        Me.TB풍량.Location = New System.Drawing.Point(84, 162)
        Me.TB풍량.Name = "TB풍량"
        Me.TB풍량.Size = New System.Drawing.Size(163, 21)
        Me.TB풍량.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(25, 134)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 19)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "규격"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB규격
        '
        Me.TB규격.Location = New System.Drawing.Point(84, 134)
        Me.TB규격.Name = "TB규격"
        Me.TB규격.Size = New System.Drawing.Size(163, 21)
        Me.TB규격.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(25, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 19)
        Me.Label20.TabIndex = 95
        Me.Label20.Text = "모델"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면선택
        '
        Me.TB도면선택.BackColor = System.Drawing.Color.Red
        Me.TB도면선택.ForeColor = System.Drawing.Color.Yellow
        Me.TB도면선택.Location = New System.Drawing.Point(1085, 83)
        Me.TB도면선택.Name = "TB도면선택"
        Me.TB도면선택.Size = New System.Drawing.Size(156, 47)
        Me.TB도면선택.TabIndex = 2
        Me.TB도면선택.TabStop = False
        Me.TB도면선택.Text = "신규,리비젼등록" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DWG 선택"
        Me.ToolTip1.SetToolTip(Me.TB도면선택, "신규등록또는 REVISIN시  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "업체에서 받은도면 또는 작성한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "도면을 도면대장에 등록할경우" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DWG선택한 후에 신규등록으로 저장합니다.")
        Me.TB도면선택.UseVisualStyleBackColor = False
        '
        'TB도면
        '
        Me.TB도면.Enabled = False
        Me.TB도면.Location = New System.Drawing.Point(1085, 131)
        Me.TB도면.Name = "TB도면"
        Me.TB도면.Size = New System.Drawing.Size(157, 21)
        Me.TB도면.TabIndex = 1
        Me.TB도면.TabStop = False
        Me.TB도면.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB주문서선택
        '
        Me.TB주문서선택.BackColor = System.Drawing.Color.Red
        Me.TB주문서선택.ForeColor = System.Drawing.Color.White
        Me.TB주문서선택.Location = New System.Drawing.Point(553, 0)
        Me.TB주문서선택.Name = "TB주문서선택"
        Me.TB주문서선택.Size = New System.Drawing.Size(120, 29)
        Me.TB주문서선택.TabIndex = 19
        Me.TB주문서선택.TabStop = False
        Me.TB주문서선택.Text = "주문서번호등록"
        Me.TB주문서선택.UseVisualStyleBackColor = False
        Me.TB주문서선택.Visible = False
        '
        'TB주문일련번호
        '
        Me.TB주문일련번호.Location = New System.Drawing.Point(519, 7)
        Me.TB주문일련번호.Name = "TB주문일련번호"
        Me.TB주문일련번호.Size = New System.Drawing.Size(30, 21)
        Me.TB주문일련번호.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(24, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 19)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "도면번호"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면번호
        '
        Me.TB도면번호.Enabled = False
        Me.TB도면번호.Location = New System.Drawing.Point(84, 5)
        Me.TB도면번호.Name = "TB도면번호"
        Me.TB도면번호.Size = New System.Drawing.Size(79, 21)
        Me.TB도면번호.TabIndex = 0
        Me.TB도면번호.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(2, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 19)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "장비번호"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB주문서번호
        '
        Me.TB주문서번호.Location = New System.Drawing.Point(443, 7)
        Me.TB주문서번호.Name = "TB주문서번호"
        Me.TB주문서번호.Size = New System.Drawing.Size(70, 21)
        Me.TB주문서번호.TabIndex = 9
        '
        'TBEQUIP
        '
        Me.TBEQUIP.Location = New System.Drawing.Point(84, 85)
        Me.TBEQUIP.Name = "TBEQUIP"
        Me.TBEQUIP.Size = New System.Drawing.Size(163, 21)
        Me.TBEQUIP.TabIndex = 2
        '
        'BT도면열기
        '
        Me.BT도면열기.ForeColor = System.Drawing.Color.Blue
        Me.BT도면열기.Location = New System.Drawing.Point(1000, 6)
        Me.BT도면열기.Name = "BT도면열기"
        Me.BT도면열기.Size = New System.Drawing.Size(77, 26)
        Me.BT도면열기.TabIndex = 71
        Me.BT도면열기.TabStop = False
        Me.BT도면열기.Text = "도면열기"
        Me.BT도면열기.UseVisualStyleBackColor = True
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(998, 49)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(77, 26)
        Me.BT수정등록.TabIndex = 73
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "DB수정"
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(998, 94)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(79, 36)
        Me.BT신규등록.TabIndex = 72
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB케이싱도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB날개도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label41)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBREVISION)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB축도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB외장_A)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBBOSS도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB외장_D1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBMOTOR도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT신규등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_MOTOR_DIR)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBM_BASE도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label40)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT수정등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB외장_D2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label51)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_MOTOR풀리외경)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label34)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBEQUIP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_FAN풀리외경)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB댐퍼)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label50)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB조인트)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBRPM)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label48)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB소음기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_MOTOR풀리형식)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화면정리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label49)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면삭제)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBVOLT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_FAN풀리형식)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB모델)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문일련번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label47)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBF_BEARING)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHZ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB방향)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_샤프트길이)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBM_BEARING)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label32)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label46)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBDRIVER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_샤프트두께)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_EXIT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBPROJECT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_IP등급)
        Me.SplitContainer1.Panel2.Controls.Add(Me.도면선등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label45)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면선등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_냉각날개유무)
        Me.SplitContainer1.Panel2.Controls.Add(Me.내용복사BTN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_방진종류)
        Me.SplitContainer1.Panel2.Controls.Add(Me.REVISION_ADD_SAVE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label44)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_케이싱보온유무)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB작성자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_견적자동생성)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label35)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB방진)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB규격)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB온도)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB풍량)
        Me.SplitContainer1.Panel2.Controls.Add(Me.도면유무)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBIVD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB정압)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UploadPannel)
        Me.SplitContainer1.Size = New System.Drawing.Size(1604, 742)
        Me.SplitContainer1.SplitterDistance = 377
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(10)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1604, 377)
        Me.SplitContainer2.SplitterDistance = 68
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.TB비고_검색)
        Me.GroupBox1.Controls.Add(Me.TB_주문서번호)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.TB작성종료일)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.TB작성시작일)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.TB모델검색)
        Me.GroupBox1.Controls.Add(Me.TBPROJECT검색)
        Me.GroupBox1.Controls.Add(Me.TB도면번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TB거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TB규격검색)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TB풍량검색)
        Me.GroupBox1.Controls.Add(Me.TB마력검색)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB정압검색)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1604, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "도면대장검색"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(493, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 19)
        Me.Label52.TabIndex = 137
        Me.Label52.Text = "특기사항"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB비고_검색
        '
        Me.TB비고_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고_검색.Location = New System.Drawing.Point(554, 11)
        Me.TB비고_검색.Name = "TB비고_검색"
        Me.TB비고_검색.Size = New System.Drawing.Size(131, 21)
        Me.TB비고_검색.TabIndex = 136
        '
        'TB_주문서번호
        '
        Me.TB_주문서번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_주문서번호.Location = New System.Drawing.Point(337, 43)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.TB_주문서번호.Size = New System.Drawing.Size(66, 21)
        Me.TB_주문서번호.TabIndex = 135
        Me.TB_주문서번호.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB_주문서번호, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(274, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 134
        Me.Label43.Text = "주문서번호"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(1000, 13)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성종료일.TabIndex = 130
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(979, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 12)
        Me.Label36.TabIndex = 132
        Me.Label36.Text = "~"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(909, 12)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성시작일.TabIndex = 129
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(847, 17)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 16)
        Me.Label37.TabIndex = 131
        Me.Label37.Text = "작성일자"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(908, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(195, 12)
        Me.Label38.TabIndex = 133
        Me.Label38.Text = "작성일자  예 : 100101 (두자리연도)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB모델검색
        '
        Me.TB모델검색.FormattingEnabled = True
        Me.TB모델검색.Location = New System.Drawing.Point(183, 43)
        Me.TB모델검색.Name = "TB모델검색"
        Me.TB모델검색.Size = New System.Drawing.Size(85, 20)
        Me.TB모델검색.TabIndex = 128
        '
        'TBPROJECT검색
        '
        Me.TBPROJECT검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TBPROJECT검색.Location = New System.Drawing.Point(343, 11)
        Me.TBPROJECT검색.Name = "TBPROJECT검색"
        Me.TBPROJECT검색.Size = New System.Drawing.Size(144, 21)
        Me.TBPROJECT검색.TabIndex = 126
        Me.TBPROJECT검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBPROJECT검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "업체명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(148, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "모델"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB규격검색
        '
        Me.TB규격검색.Location = New System.Drawing.Point(445, 43)
        Me.TB규격검색.Name = "TB규격검색"
        Me.TB규격검색.Size = New System.Drawing.Size(79, 21)
        Me.TB규격검색.TabIndex = 122
        Me.TB규격검색.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(410, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "규격"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(559, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "풍량"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB풍량검색
        '
        Me.TB풍량검색.Location = New System.Drawing.Point(596, 43)
        Me.TB풍량검색.Name = "TB풍량검색"
        Me.TB풍량검색.Size = New System.Drawing.Size(79, 21)
        Me.TB풍량검색.TabIndex = 124
        Me.TB풍량검색.TabStop = False
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbAND검색.ForeColor = System.Drawing.Color.Red
        Me.cbAND검색.Location = New System.Drawing.Point(823, 45)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(79, 16)
        Me.cbAND검색.TabIndex = 125
        Me.cbAND검색.TabStop = False
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(261, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 19)
        Me.Label33.TabIndex = 127
        Me.Label33.Text = "프로젝트명"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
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
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1604, 305)
        Me.DataGridView.TabIndex = 0
        '
        'Button12
        '
        Me.Button12.ForeColor = System.Drawing.Color.Blue
        Me.Button12.Location = New System.Drawing.Point(1430, 88)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(44, 22)
        Me.Button12.TabIndex = 70
        Me.Button12.TabStop = False
        Me.Button12.Tag = "10"
        Me.Button12.Text = "도면"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TB케이싱도면
        '
        Me.TB케이싱도면.AutoSize = True
        Me.TB케이싱도면.Enabled = False
        Me.TB케이싱도면.Location = New System.Drawing.Point(661, 278)
        Me.TB케이싱도면.Name = "TB케이싱도면"
        Me.TB케이싱도면.Size = New System.Drawing.Size(84, 16)
        Me.TB케이싱도면.TabIndex = 31
        Me.TB케이싱도면.TabStop = False
        Me.TB케이싱도면.Tag = "1"
        Me.TB케이싱도면.Text = "케이싱도면"
        Me.TB케이싱도면.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Blue
        Me.Button11.Location = New System.Drawing.Point(1430, 62)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(44, 22)
        Me.Button11.TabIndex = 67
        Me.Button11.TabStop = False
        Me.Button11.Tag = "9"
        Me.Button11.Text = "도면"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TB날개도면
        '
        Me.TB날개도면.AutoSize = True
        Me.TB날개도면.Enabled = False
        Me.TB날개도면.Location = New System.Drawing.Point(661, 304)
        Me.TB날개도면.Name = "TB날개도면"
        Me.TB날개도면.Size = New System.Drawing.Size(72, 16)
        Me.TB날개도면.TabIndex = 33
        Me.TB날개도면.TabStop = False
        Me.TB날개도면.Tag = "2"
        Me.TB날개도면.Text = "날개도면"
        Me.TB날개도면.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Blue
        Me.Button10.Location = New System.Drawing.Point(1430, 34)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(44, 22)
        Me.Button10.TabIndex = 64
        Me.Button10.TabStop = False
        Me.Button10.Tag = "8"
        Me.Button10.Text = "도면"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(634, 226)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(119, 12)
        Me.Label41.TabIndex = 194
        Me.Label41.Text = "공조기센타사이즈(A)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button9
        '
        Me.Button9.ForeColor = System.Drawing.Color.Blue
        Me.Button9.Location = New System.Drawing.Point(1430, 7)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(44, 22)
        Me.Button9.TabIndex = 61
        Me.Button9.TabStop = False
        Me.Button9.Tag = "7"
        Me.Button9.Text = "도면"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TB기타도면4
        '
        Me.TB기타도면4.AutoSize = True
        Me.TB기타도면4.Enabled = False
        Me.TB기타도면4.Location = New System.Drawing.Point(1252, 86)
        Me.TB기타도면4.Name = "TB기타도면4"
        Me.TB기타도면4.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면4.TabIndex = 68
        Me.TB기타도면4.TabStop = False
        Me.TB기타도면4.Tag = "10"
        Me.TB기타도면4.Text = "기타도면4"
        Me.TB기타도면4.UseVisualStyleBackColor = True
        '
        'TBREVISION
        '
        Me.TBREVISION.Enabled = False
        Me.TBREVISION.Location = New System.Drawing.Point(208, 6)
        Me.TBREVISION.Name = "TBREVISION"
        Me.TBREVISION.Size = New System.Drawing.Size(30, 21)
        Me.TBREVISION.TabIndex = 187
        Me.TBREVISION.TabStop = False
        '
        'TB기타도면3
        '
        Me.TB기타도면3.AutoSize = True
        Me.TB기타도면3.Enabled = False
        Me.TB기타도면3.Location = New System.Drawing.Point(1252, 60)
        Me.TB기타도면3.Name = "TB기타도면3"
        Me.TB기타도면3.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면3.TabIndex = 65
        Me.TB기타도면3.TabStop = False
        Me.TB기타도면3.Tag = "9"
        Me.TB기타도면3.Text = "기타도면3"
        Me.TB기타도면3.UseVisualStyleBackColor = True
        '
        'TB축도면
        '
        Me.TB축도면.AutoSize = True
        Me.TB축도면.Enabled = False
        Me.TB축도면.Location = New System.Drawing.Point(661, 329)
        Me.TB축도면.Name = "TB축도면"
        Me.TB축도면.Size = New System.Drawing.Size(60, 16)
        Me.TB축도면.TabIndex = 35
        Me.TB축도면.TabStop = False
        Me.TB축도면.Tag = "3"
        Me.TB축도면.Text = "축도면"
        Me.TB축도면.UseVisualStyleBackColor = True
        '
        'TB기타도면2
        '
        Me.TB기타도면2.AutoSize = True
        Me.TB기타도면2.Enabled = False
        Me.TB기타도면2.Location = New System.Drawing.Point(1252, 35)
        Me.TB기타도면2.Name = "TB기타도면2"
        Me.TB기타도면2.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면2.TabIndex = 62
        Me.TB기타도면2.TabStop = False
        Me.TB기타도면2.Tag = "8"
        Me.TB기타도면2.Text = "기타도면2"
        Me.TB기타도면2.UseVisualStyleBackColor = True
        '
        'TB기타도면명4
        '
        Me.TB기타도면명4.Enabled = False
        Me.TB기타도면명4.Location = New System.Drawing.Point(1336, 84)
        Me.TB기타도면명4.Name = "TB기타도면명4"
        Me.TB기타도면명4.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명4.TabIndex = 69
        Me.TB기타도면명4.TabStop = False
        '
        'TB기타도면명3
        '
        Me.TB기타도면명3.Enabled = False
        Me.TB기타도면명3.Location = New System.Drawing.Point(1336, 58)
        Me.TB기타도면명3.Name = "TB기타도면명3"
        Me.TB기타도면명3.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명3.TabIndex = 66
        Me.TB기타도면명3.TabStop = False
        '
        'TB외장_A
        '
        Me.TB외장_A.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB외장_A.Location = New System.Drawing.Point(759, 221)
        Me.TB외장_A.Name = "TB외장_A"
        Me.TB외장_A.Size = New System.Drawing.Size(46, 21)
        Me.TB외장_A.TabIndex = 191
        '
        'TB기타도면명2
        '
        Me.TB기타도면명2.Enabled = False
        Me.TB기타도면명2.Location = New System.Drawing.Point(1336, 30)
        Me.TB기타도면명2.Name = "TB기타도면명2"
        Me.TB기타도면명2.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명2.TabIndex = 63
        Me.TB기타도면명2.TabStop = False
        '
        'TBBOSS도면
        '
        Me.TBBOSS도면.AutoSize = True
        Me.TBBOSS도면.Enabled = False
        Me.TBBOSS도면.Location = New System.Drawing.Point(795, 274)
        Me.TBBOSS도면.Name = "TBBOSS도면"
        Me.TBBOSS도면.Size = New System.Drawing.Size(81, 16)
        Me.TBBOSS도면.TabIndex = 37
        Me.TBBOSS도면.TabStop = False
        Me.TBBOSS도면.Tag = "4"
        Me.TBBOSS도면.Text = "BOSS도면"
        Me.TBBOSS도면.UseVisualStyleBackColor = True
        '
        'TB기타도면명1
        '
        Me.TB기타도면명1.Enabled = False
        Me.TB기타도면명1.Location = New System.Drawing.Point(1336, 3)
        Me.TB기타도면명1.Name = "TB기타도면명1"
        Me.TB기타도면명1.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명1.TabIndex = 60
        Me.TB기타도면명1.TabStop = False
        '
        'TB기타도면1
        '
        Me.TB기타도면1.AutoSize = True
        Me.TB기타도면1.Enabled = False
        Me.TB기타도면1.Location = New System.Drawing.Point(1252, 8)
        Me.TB기타도면1.Name = "TB기타도면1"
        Me.TB기타도면1.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면1.TabIndex = 59
        Me.TB기타도면1.TabStop = False
        Me.TB기타도면1.Tag = "7"
        Me.TB기타도면1.Text = "기타도면1"
        Me.TB기타도면1.UseVisualStyleBackColor = True
        '
        'TB외장_D1
        '
        Me.TB외장_D1.Location = New System.Drawing.Point(908, 221)
        Me.TB외장_D1.Name = "TB외장_D1"
        Me.TB외장_D1.Size = New System.Drawing.Size(46, 21)
        Me.TB외장_D1.TabIndex = 192
        '
        'TBMOTOR도면
        '
        Me.TBMOTOR도면.AutoSize = True
        Me.TBMOTOR도면.Enabled = False
        Me.TBMOTOR도면.Location = New System.Drawing.Point(795, 301)
        Me.TBMOTOR도면.Name = "TBMOTOR도면"
        Me.TBMOTOR도면.Size = New System.Drawing.Size(93, 16)
        Me.TBMOTOR도면.TabIndex = 39
        Me.TBMOTOR도면.TabStop = False
        Me.TBMOTOR도면.Tag = "5"
        Me.TBMOTOR도면.Text = "MOTOR도면"
        Me.TBMOTOR도면.UseVisualStyleBackColor = True
        '
        'TB_MOTOR_DIR
        '
        Me.TB_MOTOR_DIR.FormattingEnabled = True
        Me.TB_MOTOR_DIR.Items.AddRange(New Object() {"", "W", "X", "Y", "Z"})
        Me.TB_MOTOR_DIR.Location = New System.Drawing.Point(585, 171)
        Me.TB_MOTOR_DIR.Name = "TB_MOTOR_DIR"
        Me.TB_MOTOR_DIR.Size = New System.Drawing.Size(58, 20)
        Me.TB_MOTOR_DIR.TabIndex = 228
        '
        'TBM_BASE도면
        '
        Me.TBM_BASE도면.AutoSize = True
        Me.TBM_BASE도면.Enabled = False
        Me.TBM_BASE도면.Location = New System.Drawing.Point(795, 329)
        Me.TBM_BASE도면.Name = "TBM_BASE도면"
        Me.TBM_BASE도면.Size = New System.Drawing.Size(129, 16)
        Me.TBM_BASE도면.TabIndex = 41
        Me.TBM_BASE도면.TabStop = False
        Me.TBM_BASE도면.Tag = "6"
        Me.TBM_BASE도면.Text = "MOTOR BASE도면"
        Me.TBM_BASE도면.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(825, 226)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 195
        Me.Label40.Text = "잔넬높이(D1)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(362, 196)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 19)
        Me.Label16.TabIndex = 172
        Me.Label16.Text = "댐퍼위치"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Blue
        Me.Button3.Location = New System.Drawing.Point(746, 274)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(44, 22)
        Me.Button3.TabIndex = 32
        Me.Button3.TabStop = False
        Me.Button3.Tag = "1"
        Me.Button3.Text = "도면"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Blue
        Me.Button4.Location = New System.Drawing.Point(746, 300)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(44, 22)
        Me.Button4.TabIndex = 34
        Me.Button4.TabStop = False
        Me.Button4.Tag = "2"
        Me.Button4.Text = "도면"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TB외장_D2
        '
        Me.TB외장_D2.Location = New System.Drawing.Point(759, 244)
        Me.TB외장_D2.Name = "TB외장_D2"
        Me.TB외장_D2.Size = New System.Drawing.Size(46, 21)
        Me.TB외장_D2.TabIndex = 193
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Blue
        Me.Button8.Location = New System.Drawing.Point(932, 325)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(44, 22)
        Me.Button8.TabIndex = 42
        Me.Button8.TabStop = False
        Me.Button8.Tag = "6"
        Me.Button8.Text = "도면"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(940, 154)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 12)
        Me.Label51.TabIndex = 227
        Me.Label51.Text = "풀리외경"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Blue
        Me.Button7.Location = New System.Drawing.Point(880, 295)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(44, 22)
        Me.Button7.TabIndex = 40
        Me.Button7.TabStop = False
        Me.Button7.Tag = "5"
        Me.Button7.Text = "도면"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(371, 220)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 19)
        Me.Label17.TabIndex = 174
        Me.Label17.Text = "조인트위치"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(746, 325)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(44, 22)
        Me.Button5.TabIndex = 36
        Me.Button5.TabStop = False
        Me.Button5.Tag = "3"
        Me.Button5.Text = "도면"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(640, 250)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(113, 12)
        Me.Label39.TabIndex = 196
        Me.Label39.Text = "공조기판넬두께(D2)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(880, 270)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(44, 22)
        Me.Button6.TabIndex = 38
        Me.Button6.TabStop = False
        Me.Button6.Tag = "4"
        Me.Button6.Text = "도면"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(811, 244)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 22)
        Me.Button1.TabIndex = 197
        Me.Button1.TabStop = False
        Me.Button1.Tag = "3"
        Me.Button1.Text = "장축도면작성"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB_MOTOR풀리외경
        '
        Me.TB_MOTOR풀리외경.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_MOTOR풀리외경.Location = New System.Drawing.Point(942, 195)
        Me.TB_MOTOR풀리외경.Name = "TB_MOTOR풀리외경"
        Me.TB_MOTOR풀리외경.Size = New System.Drawing.Size(46, 21)
        Me.TB_MOTOR풀리외경.TabIndex = 226
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(389, 251)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 19)
        Me.Label28.TabIndex = 176
        Me.Label28.Text = "소음기"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(177, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 19)
        Me.Label34.TabIndex = 188
        Me.Label34.Text = "Rev"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_FAN풀리외경
        '
        Me.TB_FAN풀리외경.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_FAN풀리외경.Location = New System.Drawing.Point(942, 173)
        Me.TB_FAN풀리외경.Name = "TB_FAN풀리외경"
        Me.TB_FAN풀리외경.Size = New System.Drawing.Size(46, 21)
        Me.TB_FAN풀리외경.TabIndex = 225
        '
        'TB댐퍼
        '
        Me.TB댐퍼.FormattingEnabled = True
        Me.TB댐퍼.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB댐퍼.Location = New System.Drawing.Point(443, 195)
        Me.TB댐퍼.Name = "TB댐퍼"
        Me.TB댐퍼.Size = New System.Drawing.Size(103, 20)
        Me.TB댐퍼.TabIndex = 19
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(880, 154)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 12)
        Me.Label50.TabIndex = 224
        Me.Label50.Text = "형식/열수"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB조인트
        '
        Me.TB조인트.FormattingEnabled = True
        Me.TB조인트.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB조인트.Location = New System.Drawing.Point(443, 220)
        Me.TB조인트.Name = "TB조인트"
        Me.TB조인트.Size = New System.Drawing.Size(163, 20)
        Me.TB조인트.TabIndex = 21
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(814, 198)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 12)
        Me.Label48.TabIndex = 223
        Me.Label48.Text = "Motor풀리"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB소음기
        '
        Me.TB소음기.FormattingEnabled = True
        Me.TB소음기.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB소음기.Location = New System.Drawing.Point(443, 251)
        Me.TB소음기.Name = "TB소음기"
        Me.TB소음기.Size = New System.Drawing.Size(103, 20)
        Me.TB소음기.TabIndex = 22
        '
        'TB_MOTOR풀리형식
        '
        Me.TB_MOTOR풀리형식.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_MOTOR풀리형식.Location = New System.Drawing.Point(884, 195)
        Me.TB_MOTOR풀리형식.Name = "TB_MOTOR풀리형식"
        Me.TB_MOTOR풀리형식.Size = New System.Drawing.Size(46, 21)
        Me.TB_MOTOR풀리형식.TabIndex = 222
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(799, 5)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(77, 26)
        Me.화면정리.TabIndex = 74
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(814, 176)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(54, 12)
        Me.Label49.TabIndex = 221
        Me.Label49.Text = "Fan 풀리"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT도면삭제
        '
        Me.BT도면삭제.Location = New System.Drawing.Point(1118, 29)
        Me.BT도면삭제.Name = "BT도면삭제"
        Me.BT도면삭제.Size = New System.Drawing.Size(108, 29)
        Me.BT도면삭제.TabIndex = 177
        Me.BT도면삭제.TabStop = False
        Me.BT도면삭제.Text = "마지막 도면 삭제"
        Me.BT도면삭제.UseVisualStyleBackColor = True
        '
        'TB_FAN풀리형식
        '
        Me.TB_FAN풀리형식.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_FAN풀리형식.Location = New System.Drawing.Point(884, 173)
        Me.TB_FAN풀리형식.Name = "TB_FAN풀리형식"
        Me.TB_FAN풀리형식.Size = New System.Drawing.Size(46, 21)
        Me.TB_FAN풀리형식.TabIndex = 220
        '
        'TB모델
        '
        Me.TB모델.FormattingEnabled = True
        Me.TB모델.Location = New System.Drawing.Point(84, 110)
        Me.TB모델.Name = "TB모델"
        Me.TB모델.Size = New System.Drawing.Size(163, 20)
        Me.TB모델.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(680, 198)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 219
        Me.Label47.Text = "샤프트길이"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBF_BEARING
        '
        Me.TBF_BEARING.FormattingEnabled = True
        Me.TBF_BEARING.Location = New System.Drawing.Point(443, 115)
        Me.TBF_BEARING.Name = "TBF_BEARING"
        Me.TBF_BEARING.Size = New System.Drawing.Size(160, 20)
        Me.TBF_BEARING.TabIndex = 15
        '
        'TB방향
        '
        Me.TB방향.Location = New System.Drawing.Point(443, 168)
        Me.TB방향.Name = "TB방향"
        Me.TB방향.Size = New System.Drawing.Size(106, 21)
        Me.TB방향.TabIndex = 18
        '
        'TB_샤프트길이
        '
        Me.TB_샤프트길이.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_샤프트길이.Location = New System.Drawing.Point(759, 194)
        Me.TB_샤프트길이.Name = "TB_샤프트길이"
        Me.TB_샤프트길이.Size = New System.Drawing.Size(46, 21)
        Me.TB_샤프트길이.TabIndex = 218
        '
        'TBM_BEARING
        '
        Me.TBM_BEARING.FormattingEnabled = True
        Me.TBM_BEARING.Location = New System.Drawing.Point(443, 89)
        Me.TBM_BEARING.Name = "TBM_BEARING"
        Me.TBM_BEARING.Size = New System.Drawing.Size(160, 20)
        Me.TBM_BEARING.TabIndex = 16
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(654, 172)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(99, 12)
        Me.Label46.TabIndex = 217
        Me.Label46.Text = "샤프트두께(지름)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBDRIVER
        '
        Me.TBDRIVER.FormattingEnabled = True
        Me.TBDRIVER.Items.AddRange(New Object() {"V-BELT", "모터직결", "커플링직결"})
        Me.TBDRIVER.Location = New System.Drawing.Point(443, 142)
        Me.TBDRIVER.Name = "TBDRIVER"
        Me.TBDRIVER.Size = New System.Drawing.Size(160, 20)
        Me.TBDRIVER.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(373, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 19)
        Me.Label14.TabIndex = 134
        Me.Label14.Text = "토출방향"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_샤프트두께
        '
        Me.TB_샤프트두께.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_샤프트두께.Location = New System.Drawing.Point(759, 168)
        Me.TB_샤프트두께.Name = "TB_샤프트두께"
        Me.TB_샤프트두께.Size = New System.Drawing.Size(46, 21)
        Me.TB_샤프트두께.TabIndex = 216
        '
        'BT_EXIT
        '
        Me.BT_EXIT.ForeColor = System.Drawing.Color.Blue
        Me.BT_EXIT.Location = New System.Drawing.Point(553, 169)
        Me.BT_EXIT.Name = "BT_EXIT"
        Me.BT_EXIT.Size = New System.Drawing.Size(26, 22)
        Me.BT_EXIT.TabIndex = 182
        Me.BT_EXIT.TabStop = False
        Me.BT_EXIT.Text = "..."
        Me.BT_EXIT.UseVisualStyleBackColor = True
        '
        'TBPROJECT
        '
        Me.TBPROJECT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TBPROJECT.Location = New System.Drawing.Point(84, 58)
        Me.TBPROJECT.Name = "TBPROJECT"
        Me.TBPROJECT.Size = New System.Drawing.Size(285, 21)
        Me.TBPROJECT.TabIndex = 1
        '
        'CB_IP등급
        '
        Me.CB_IP등급.FormattingEnabled = True
        Me.CB_IP등급.Items.AddRange(New Object() {"IP44", "IP54", "IP55", "IP56", "IP22"})
        Me.CB_IP등급.Location = New System.Drawing.Point(84, 300)
        Me.CB_IP등급.Name = "CB_IP등급"
        Me.CB_IP등급.Size = New System.Drawing.Size(133, 20)
        Me.CB_IP등급.TabIndex = 214
        '
        '도면선등록
        '
        Me.도면선등록.ForeColor = System.Drawing.Color.Blue
        Me.도면선등록.Location = New System.Drawing.Point(716, 5)
        Me.도면선등록.Name = "도면선등록"
        Me.도면선등록.Size = New System.Drawing.Size(77, 26)
        Me.도면선등록.TabIndex = 183
        Me.도면선등록.TabStop = False
        Me.도면선등록.Text = "도면선등록"
        Me.도면선등록.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(630, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 19)
        Me.Label13.TabIndex = 132
        Me.Label13.Text = "자동설계"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(43, 304)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 12)
        Me.Label45.TabIndex = 215
        Me.Label45.Text = "IP등급"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면선등록
        '
        Me.TB도면선등록.Location = New System.Drawing.Point(680, 10)
        Me.TB도면선등록.Name = "TB도면선등록"
        Me.TB도면선등록.Size = New System.Drawing.Size(30, 21)
        Me.TB도면선등록.TabIndex = 184
        Me.TB도면선등록.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(2, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 19)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "프로젝트명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB_냉각날개유무
        '
        Me.CB_냉각날개유무.AutoSize = True
        Me.CB_냉각날개유무.Location = New System.Drawing.Point(244, 302)
        Me.CB_냉각날개유무.Name = "CB_냉각날개유무"
        Me.CB_냉각날개유무.Size = New System.Drawing.Size(96, 16)
        Me.CB_냉각날개유무.TabIndex = 213
        Me.CB_냉각날개유무.Text = "냉각날개유무"
        Me.CB_냉각날개유무.UseVisualStyleBackColor = True
        '
        '내용복사BTN
        '
        Me.내용복사BTN.ForeColor = System.Drawing.Color.Blue
        Me.내용복사BTN.Location = New System.Drawing.Point(901, 4)
        Me.내용복사BTN.Name = "내용복사BTN"
        Me.내용복사BTN.Size = New System.Drawing.Size(77, 26)
        Me.내용복사BTN.TabIndex = 185
        Me.내용복사BTN.TabStop = False
        Me.내용복사BTN.Text = "내용복사"
        Me.내용복사BTN.UseVisualStyleBackColor = True
        '
        'TB비고3
        '
        Me.TB비고3.Location = New System.Drawing.Point(691, 91)
        Me.TB비고3.Name = "TB비고3"
        Me.TB비고3.Size = New System.Drawing.Size(287, 21)
        Me.TB비고3.TabIndex = 26
        '
        'CB_방진종류
        '
        Me.CB_방진종류.FormattingEnabled = True
        Me.CB_방진종류.Items.AddRange(New Object() {"None", "Rubber", "Spring", "Hanger"})
        Me.CB_방진종류.Location = New System.Drawing.Point(83, 274)
        Me.CB_방진종류.Name = "CB_방진종류"
        Me.CB_방진종류.Size = New System.Drawing.Size(133, 20)
        Me.CB_방진종류.TabIndex = 211
        '
        'REVISION_ADD_SAVE
        '
        Me.REVISION_ADD_SAVE.Enabled = False
        Me.REVISION_ADD_SAVE.ForeColor = System.Drawing.Color.Blue
        Me.REVISION_ADD_SAVE.Location = New System.Drawing.Point(1118, 0)
        Me.REVISION_ADD_SAVE.Name = "REVISION_ADD_SAVE"
        Me.REVISION_ADD_SAVE.Size = New System.Drawing.Size(108, 26)
        Me.REVISION_ADD_SAVE.TabIndex = 186
        Me.REVISION_ADD_SAVE.TabStop = False
        Me.REVISION_ADD_SAVE.Text = "도면리비젼등록"
        Me.REVISION_ADD_SAVE.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(29, 278)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 12)
        Me.Label44.TabIndex = 212
        Me.Label44.Text = "방진종류"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(609, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 19)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "생산출도일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(376, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(61, 19)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "구동방식"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_케이싱보온유무
        '
        Me.CB_케이싱보온유무.AutoSize = True
        Me.CB_케이싱보온유무.Location = New System.Drawing.Point(244, 276)
        Me.CB_케이싱보온유무.Name = "CB_케이싱보온유무"
        Me.CB_케이싱보온유무.Size = New System.Drawing.Size(108, 16)
        Me.CB_케이싱보온유무.TabIndex = 210
        Me.CB_케이싱보온유무.Text = "케이싱보온유무"
        Me.CB_케이싱보온유무.UseVisualStyleBackColor = True
        '
        'TB작성자
        '
        Me.TB작성자.Enabled = False
        Me.TB작성자.Location = New System.Drawing.Point(691, 115)
        Me.TB작성자.Name = "TB작성자"
        Me.TB작성자.Size = New System.Drawing.Size(124, 21)
        Me.TB작성자.TabIndex = 189
        '
        'TB비고2
        '
        Me.TB비고2.Location = New System.Drawing.Point(691, 64)
        Me.TB비고2.Name = "TB비고2"
        Me.TB비고2.Size = New System.Drawing.Size(287, 21)
        Me.TB비고2.TabIndex = 25
        '
        'CB_견적자동생성
        '
        Me.CB_견적자동생성.AutoSize = True
        Me.CB_견적자동생성.Enabled = False
        Me.CB_견적자동생성.Location = New System.Drawing.Point(244, 9)
        Me.CB_견적자동생성.Name = "CB_견적자동생성"
        Me.CB_견적자동생성.Size = New System.Drawing.Size(96, 16)
        Me.CB_견적자동생성.TabIndex = 201
        Me.CB_견적자동생성.TabStop = False
        Me.CB_견적자동생성.Tag = "7"
        Me.CB_견적자동생성.Text = "견적자동생성"
        Me.CB_견적자동생성.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(630, 117)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 19)
        Me.Label35.TabIndex = 190
        Me.Label35.Text = "작성자"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB방진
        '
        Me.TB방진.AutoSize = True
        Me.TB방진.Location = New System.Drawing.Point(553, 255)
        Me.TB방진.Name = "TB방진"
        Me.TB방진.Size = New System.Drawing.Size(48, 16)
        Me.TB방진.TabIndex = 23
        Me.TB방진.Text = "방진"
        Me.TB방진.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(630, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 19)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "특기사항"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB비고1
        '
        Me.TB비고1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고1.Location = New System.Drawing.Point(691, 37)
        Me.TB비고1.Name = "TB비고1"
        Me.TB비고1.Size = New System.Drawing.Size(287, 21)
        Me.TB비고1.TabIndex = 24
        '
        '도면유무
        '
        Me.도면유무.AutoSize = True
        Me.도면유무.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.도면유무.Location = New System.Drawing.Point(400, 304)
        Me.도면유무.Name = "도면유무"
        Me.도면유무.Size = New System.Drawing.Size(149, 12)
        Me.도면유무.TabIndex = 198
        Me.도면유무.Text = "도면이 있는지 보여줍니다."
        Me.도면유무.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBIVD
        '
        Me.TBIVD.AutoSize = True
        Me.TBIVD.Location = New System.Drawing.Point(552, 199)
        Me.TBIVD.Name = "TBIVD"
        Me.TBIVD.Size = New System.Drawing.Size(51, 16)
        Me.TBIVD.TabIndex = 20
        Me.TBIVD.Text = "I.V.D"
        Me.TBIVD.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(998, 154)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(630, 307)
        Me.UploadPannel.TabIndex = 256
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        '_첨부화일_OpenFileDialog
        '
        Me._첨부화일_OpenFileDialog.FileName = "_첨부화일"
        '
        'frm_DE_도면관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1604, 742)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DE_도면관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면대장관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
