<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dwg_Upload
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Dwg_Upload))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb모델 = New System.Windows.Forms.Label()
        Me.Lb호수 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FAN_SIZE = New System.Windows.Forms.ComboBox()
        Me.Lb송풍방향 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DIRECTION_FAN = New System.Windows.Forms.ComboBox()
        Me.Lb모터방향 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DIRECTION_MOTOR = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB표준도면코드 = New System.Windows.Forms.TextBox()
        Me.BT_STD_DWG_DOWNLOAD = New System.Windows.Forms.Button()
        Me.BT_STD_DWG_UPLOAD = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.imgMotorPos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMotorZ = New System.Windows.Forms.Button()
        Me.btnMotorW = New System.Windows.Forms.Button()
        Me.btnMotorX = New System.Windows.Forms.Button()
        Me.btnMotorY = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pbxMotor = New System.Windows.Forms.PictureBox()
        Me.MOTOR_BASE = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lb모터베이스 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdCCW225 = New System.Windows.Forms.Button()
        Me.lb베아링 = New System.Windows.Forms.Label()
        Me.cmdCW225 = New System.Windows.Forms.Button()
        Me.FAN_TYPE = New System.Windows.Forms.ComboBox()
        Me.cmdCW45 = New System.Windows.Forms.Button()
        Me.FAN_TYPE_DETAIL = New System.Windows.Forms.ComboBox()
        Me.cmdCCW45 = New System.Windows.Forms.Button()
        Me.BT_DELETE = New System.Windows.Forms.Button()
        Me.cmdCCW315 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdCW315 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdCW135 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdCCW135 = New System.Windows.Forms.Button()
        Me.cmdCW180 = New System.Windows.Forms.Button()
        Me.cmdCCW180 = New System.Windows.Forms.Button()
        Me.FAN_MOTOR = New System.Windows.Forms.ComboBox()
        Me.cmdCCW360 = New System.Windows.Forms.Button()
        Me.cmdCW360 = New System.Windows.Forms.Button()
        Me.cmdCCW270 = New System.Windows.Forms.Button()
        Me.cmdCW270 = New System.Windows.Forms.Button()
        Me.cmdCW90 = New System.Windows.Forms.Button()
        Me.cmdCCW90 = New System.Windows.Forms.Button()
        Me.GRID_DATA_T = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GRID_DATA_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "송풍기종류"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb모델
        '
        Me.lb모델.AutoSize = True
        Me.lb모델.BackColor = System.Drawing.Color.White
        Me.lb모델.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb모델.Location = New System.Drawing.Point(503, 13)
        Me.lb모델.Name = "lb모델"
        Me.lb모델.Size = New System.Drawing.Size(93, 16)
        Me.lb모델.TabIndex = 2
        Me.lb모델.Text = "송풍기종류"
        Me.lb모델.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb호수
        '
        Me.Lb호수.AutoSize = True
        Me.Lb호수.BackColor = System.Drawing.Color.White
        Me.Lb호수.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb호수.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb호수.Location = New System.Drawing.Point(504, 72)
        Me.Lb호수.Name = "Lb호수"
        Me.Lb호수.Size = New System.Drawing.Size(42, 16)
        Me.Lb호수.TabIndex = 11
        Me.Lb호수.Text = "크기"
        Me.Lb호수.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(18, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "호수"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FAN_SIZE
        '
        Me.FAN_SIZE.BackColor = System.Drawing.Color.White
        Me.FAN_SIZE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_SIZE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FAN_SIZE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FAN_SIZE.FormattingEnabled = True
        Me.FAN_SIZE.Location = New System.Drawing.Point(125, 69)
        Me.FAN_SIZE.Name = "FAN_SIZE"
        Me.FAN_SIZE.Size = New System.Drawing.Size(373, 24)
        Me.FAN_SIZE.TabIndex = 9
        '
        'Lb송풍방향
        '
        Me.Lb송풍방향.AutoSize = True
        Me.Lb송풍방향.BackColor = System.Drawing.Color.White
        Me.Lb송풍방향.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb송풍방향.Location = New System.Drawing.Point(504, 132)
        Me.Lb송풍방향.Name = "Lb송풍방향"
        Me.Lb송풍방향.Size = New System.Drawing.Size(76, 16)
        Me.Lb송풍방향.TabIndex = 20
        Me.Lb송풍방향.Text = "송풍방향"
        Me.Lb송풍방향.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "송풍방향"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DIRECTION_FAN
        '
        Me.DIRECTION_FAN.BackColor = System.Drawing.Color.White
        Me.DIRECTION_FAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DIRECTION_FAN.Enabled = False
        Me.DIRECTION_FAN.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DIRECTION_FAN.FormattingEnabled = True
        Me.DIRECTION_FAN.Location = New System.Drawing.Point(125, 129)
        Me.DIRECTION_FAN.Name = "DIRECTION_FAN"
        Me.DIRECTION_FAN.Size = New System.Drawing.Size(373, 24)
        Me.DIRECTION_FAN.TabIndex = 18
        '
        'Lb모터방향
        '
        Me.Lb모터방향.AutoSize = True
        Me.Lb모터방향.BackColor = System.Drawing.Color.White
        Me.Lb모터방향.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb모터방향.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb모터방향.Location = New System.Drawing.Point(504, 159)
        Me.Lb모터방향.Name = "Lb모터방향"
        Me.Lb모터방향.Size = New System.Drawing.Size(93, 16)
        Me.Lb모터방향.TabIndex = 23
        Me.Lb모터방향.Text = "전동기위치"
        Me.Lb모터방향.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(18, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 24)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "모터방향"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DIRECTION_MOTOR
        '
        Me.DIRECTION_MOTOR.BackColor = System.Drawing.Color.White
        Me.DIRECTION_MOTOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DIRECTION_MOTOR.Enabled = False
        Me.DIRECTION_MOTOR.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DIRECTION_MOTOR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DIRECTION_MOTOR.FormattingEnabled = True
        Me.DIRECTION_MOTOR.Items.AddRange(New Object() {"W", "X", "Y", "Z", "V"})
        Me.DIRECTION_MOTOR.Location = New System.Drawing.Point(125, 155)
        Me.DIRECTION_MOTOR.Name = "DIRECTION_MOTOR"
        Me.DIRECTION_MOTOR.Size = New System.Drawing.Size(373, 24)
        Me.DIRECTION_MOTOR.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 24)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "표준도면코드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB표준도면코드
        '
        Me.TB표준도면코드.BackColor = System.Drawing.Color.White
        Me.TB표준도면코드.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB표준도면코드.Location = New System.Drawing.Point(125, 191)
        Me.TB표준도면코드.Name = "TB표준도면코드"
        Me.TB표준도면코드.Size = New System.Drawing.Size(247, 26)
        Me.TB표준도면코드.TabIndex = 33
        Me.TB표준도면코드.Text = "표준도면코드"
        '
        'BT_STD_DWG_DOWNLOAD
        '
        Me.BT_STD_DWG_DOWNLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.BT_STD_DWG_DOWNLOAD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_STD_DWG_DOWNLOAD.Location = New System.Drawing.Point(9, 258)
        Me.BT_STD_DWG_DOWNLOAD.Name = "BT_STD_DWG_DOWNLOAD"
        Me.BT_STD_DWG_DOWNLOAD.Size = New System.Drawing.Size(188, 31)
        Me.BT_STD_DWG_DOWNLOAD.TabIndex = 34
        Me.BT_STD_DWG_DOWNLOAD.Text = "표준도면 다운로드"
        Me.BT_STD_DWG_DOWNLOAD.UseVisualStyleBackColor = False
        '
        'BT_STD_DWG_UPLOAD
        '
        Me.BT_STD_DWG_UPLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.BT_STD_DWG_UPLOAD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_STD_DWG_UPLOAD.Location = New System.Drawing.Point(9, 298)
        Me.BT_STD_DWG_UPLOAD.Name = "BT_STD_DWG_UPLOAD"
        Me.BT_STD_DWG_UPLOAD.Size = New System.Drawing.Size(188, 32)
        Me.BT_STD_DWG_UPLOAD.TabIndex = 36
        Me.BT_STD_DWG_UPLOAD.Text = "표준도면 업로드"
        Me.BT_STD_DWG_UPLOAD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'imgMotorPos
        '
        Me.imgMotorPos.ImageStream = CType(resources.GetObject("imgMotorPos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMotorPos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMotorPos.Images.SetKeyName(0, "MotorB.bmp")
        Me.imgMotorPos.Images.SetKeyName(1, "MotorS.bmp")
        '
        'btnMotorZ
        '
        Me.btnMotorZ.BackColor = System.Drawing.Color.White
        Me.btnMotorZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorZ.FlatAppearance.BorderSize = 0
        Me.btnMotorZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorZ.ImageIndex = 0
        Me.btnMotorZ.ImageList = Me.imgMotorPos
        Me.btnMotorZ.Location = New System.Drawing.Point(427, 209)
        Me.btnMotorZ.Name = "btnMotorZ"
        Me.btnMotorZ.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorZ.TabIndex = 88
        Me.btnMotorZ.Tag = "-1"
        Me.btnMotorZ.Text = "Z"
        Me.btnMotorZ.UseVisualStyleBackColor = False
        '
        'btnMotorW
        '
        Me.btnMotorW.BackColor = System.Drawing.Color.White
        Me.btnMotorW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorW.FlatAppearance.BorderSize = 0
        Me.btnMotorW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorW.ImageIndex = 1
        Me.btnMotorW.ImageList = Me.imgMotorPos
        Me.btnMotorW.Location = New System.Drawing.Point(568, 209)
        Me.btnMotorW.Name = "btnMotorW"
        Me.btnMotorW.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorW.TabIndex = 87
        Me.btnMotorW.Tag = "-1"
        Me.btnMotorW.Text = "W"
        Me.btnMotorW.UseVisualStyleBackColor = False
        '
        'btnMotorX
        '
        Me.btnMotorX.BackColor = System.Drawing.Color.White
        Me.btnMotorX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorX.FlatAppearance.BorderSize = 0
        Me.btnMotorX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorX.ImageIndex = 0
        Me.btnMotorX.ImageList = Me.imgMotorPos
        Me.btnMotorX.Location = New System.Drawing.Point(529, 244)
        Me.btnMotorX.Name = "btnMotorX"
        Me.btnMotorX.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorX.TabIndex = 85
        Me.btnMotorX.Tag = "-1"
        Me.btnMotorX.Text = "X"
        Me.btnMotorX.UseVisualStyleBackColor = False
        '
        'btnMotorY
        '
        Me.btnMotorY.BackColor = System.Drawing.Color.White
        Me.btnMotorY.FlatAppearance.BorderSize = 0
        Me.btnMotorY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorY.ImageIndex = 0
        Me.btnMotorY.ImageList = Me.imgMotorPos
        Me.btnMotorY.Location = New System.Drawing.Point(474, 244)
        Me.btnMotorY.Name = "btnMotorY"
        Me.btnMotorY.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorY.TabIndex = 89
        Me.btnMotorY.Tag = "-1"
        Me.btnMotorY.Text = "Y"
        Me.btnMotorY.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "MotorLayer1.jpg")
        Me.ImageList1.Images.SetKeyName(1, "MotorLayer2.jpg")
        Me.ImageList1.Images.SetKeyName(2, "MotorLayer3.jpg")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "MotorLayer1_1.jpg")
        Me.ImageList1.Images.SetKeyName(7, "MotorLayer2_1.jpg")
        Me.ImageList1.Images.SetKeyName(8, "MotorLayer3_1.jpg")
        '
        'pbxMotor
        '
        Me.pbxMotor.BackColor = System.Drawing.Color.White
        Me.pbxMotor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxMotor.Location = New System.Drawing.Point(420, 192)
        Me.pbxMotor.Name = "pbxMotor"
        Me.pbxMotor.Size = New System.Drawing.Size(193, 86)
        Me.pbxMotor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxMotor.TabIndex = 90
        Me.pbxMotor.TabStop = False
        Me.pbxMotor.Tag = "X"
        '
        'MOTOR_BASE
        '
        Me.MOTOR_BASE.BackColor = System.Drawing.Color.White
        Me.MOTOR_BASE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MOTOR_BASE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MOTOR_BASE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MOTOR_BASE.FormattingEnabled = True
        Me.MOTOR_BASE.Location = New System.Drawing.Point(125, 99)
        Me.MOTOR_BASE.Name = "MOTOR_BASE"
        Me.MOTOR_BASE.Size = New System.Drawing.Size(373, 24)
        Me.MOTOR_BASE.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 24)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "모터베이스"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb모터베이스
        '
        Me.Lb모터베이스.AutoSize = True
        Me.Lb모터베이스.BackColor = System.Drawing.Color.White
        Me.Lb모터베이스.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb모터베이스.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb모터베이스.Location = New System.Drawing.Point(504, 103)
        Me.Lb모터베이스.Name = "Lb모터베이스"
        Me.Lb모터베이스.Size = New System.Drawing.Size(59, 16)
        Me.Lb모터베이스.TabIndex = 17
        Me.Lb모터베이스.Text = "프레임"
        Me.Lb모터베이스.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(213, 309)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(472, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "표준도면을 저장한 폴더에서 해당하는 도면을 복수 선택후 서버에 업로드합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW225)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb베아링)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW225)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FAN_TYPE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW45)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FAN_TYPE_DETAIL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW45)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_DELETE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW315)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW315)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW135)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW135)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW180)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW180)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FAN_MOTOR)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW360)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb모델)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW360)
        Me.SplitContainer1.Panel1.Controls.Add(Me.FAN_SIZE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW270)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW270)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb호수)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW90)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW90)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorY)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MOTOR_BASE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorZ)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb모터베이스)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorX)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DIRECTION_FAN)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_STD_DWG_UPLOAD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_STD_DWG_DOWNLOAD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb송풍방향)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB표준도면코드)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DIRECTION_MOTOR)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb모터방향)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbxMotor)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GRID_DATA_T)
        Me.SplitContainer1.Size = New System.Drawing.Size(1423, 644)
        Me.SplitContainer1.SplitterDistance = 342
        Me.SplitContainer1.TabIndex = 99
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(12, 220)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(257, 26)
        Me.Label11.TabIndex = 116
        Me.Label11.Text = "송풍방향,모터방향이 필요없는 도면은 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "송풍방향,모터방향위치가 빈칸으로 표" & _
            "시됨."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCCW225
        '
        Me.cmdCCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW225.Location = New System.Drawing.Point(1266, 140)
        Me.cmdCCW225.Name = "cmdCCW225"
        Me.cmdCCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW225.TabIndex = 115
        Me.cmdCCW225.Tag = "16"
        Me.cmdCCW225.Text = "CCW225"
        Me.cmdCCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW225.UseVisualStyleBackColor = False
        '
        'lb베아링
        '
        Me.lb베아링.AutoSize = True
        Me.lb베아링.BackColor = System.Drawing.Color.White
        Me.lb베아링.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb베아링.Location = New System.Drawing.Point(504, 42)
        Me.lb베아링.Name = "lb베아링"
        Me.lb베아링.Size = New System.Drawing.Size(93, 16)
        Me.lb베아링.TabIndex = 109
        Me.lb베아링.Text = "송풍기종류"
        Me.lb베아링.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCW225
        '
        Me.cmdCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW225.Location = New System.Drawing.Point(1174, 140)
        Me.cmdCW225.Name = "cmdCW225"
        Me.cmdCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW225.TabIndex = 114
        Me.cmdCW225.Tag = "15"
        Me.cmdCW225.Text = "CW225"
        Me.cmdCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW225.UseVisualStyleBackColor = False
        '
        'FAN_TYPE
        '
        Me.FAN_TYPE.DropDownHeight = 200
        Me.FAN_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE.DropDownWidth = 200
        Me.FAN_TYPE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FAN_TYPE.FormattingEnabled = True
        Me.FAN_TYPE.IntegralHeight = False
        Me.FAN_TYPE.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.FAN_TYPE.Location = New System.Drawing.Point(125, 9)
        Me.FAN_TYPE.Name = "FAN_TYPE"
        Me.FAN_TYPE.Size = New System.Drawing.Size(173, 24)
        Me.FAN_TYPE.TabIndex = 107
        Me.FAN_TYPE.Tag = ""
        Me.ToolTip1.SetToolTip(Me.FAN_TYPE, "Fan 종류 선택")
        '
        'cmdCW45
        '
        Me.cmdCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW45.Location = New System.Drawing.Point(1082, 140)
        Me.cmdCW45.Name = "cmdCW45"
        Me.cmdCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW45.TabIndex = 113
        Me.cmdCW45.Tag = "14"
        Me.cmdCW45.Text = "CW45"
        Me.cmdCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW45.UseVisualStyleBackColor = False
        '
        'FAN_TYPE_DETAIL
        '
        Me.FAN_TYPE_DETAIL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE_DETAIL.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FAN_TYPE_DETAIL.FormattingEnabled = True
        Me.FAN_TYPE_DETAIL.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.FAN_TYPE_DETAIL.Location = New System.Drawing.Point(125, 39)
        Me.FAN_TYPE_DETAIL.Name = "FAN_TYPE_DETAIL"
        Me.FAN_TYPE_DETAIL.Size = New System.Drawing.Size(173, 24)
        Me.FAN_TYPE_DETAIL.TabIndex = 108
        Me.FAN_TYPE_DETAIL.Tag = ""
        Me.ToolTip1.SetToolTip(Me.FAN_TYPE_DETAIL, "Fan Type 선택")
        '
        'cmdCCW45
        '
        Me.cmdCCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW45.Location = New System.Drawing.Point(990, 140)
        Me.cmdCCW45.Name = "cmdCCW45"
        Me.cmdCCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW45.TabIndex = 112
        Me.cmdCCW45.Tag = "13"
        Me.cmdCCW45.Text = "CCW45"
        Me.cmdCCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW45.UseVisualStyleBackColor = False
        '
        'BT_DELETE
        '
        Me.BT_DELETE.BackColor = System.Drawing.SystemColors.Control
        Me.BT_DELETE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_DELETE.Location = New System.Drawing.Point(767, 284)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(162, 32)
        Me.BT_DELETE.TabIndex = 106
        Me.BT_DELETE.Text = "선택한도면 삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = False
        '
        'cmdCCW315
        '
        Me.cmdCCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW315.Location = New System.Drawing.Point(898, 140)
        Me.cmdCCW315.Name = "cmdCCW315"
        Me.cmdCCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW315.TabIndex = 111
        Me.cmdCCW315.Tag = "12"
        Me.cmdCCW315.Text = "CCW315"
        Me.cmdCCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW315.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(213, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 26)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "아래의 리스트에서 선택한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "표준도면을 다운로드합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCW315
        '
        Me.cmdCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW315.Location = New System.Drawing.Point(806, 140)
        Me.cmdCW315.Name = "cmdCW315"
        Me.cmdCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW315.TabIndex = 110
        Me.cmdCW315.Tag = "11"
        Me.cmdCW315.Text = "CW315"
        Me.cmdCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW315.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(623, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(288, 16)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "송풍방향 - 구동부측 ( 풀리측 방향 )"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCW135
        '
        Me.cmdCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW135.Location = New System.Drawing.Point(714, 140)
        Me.cmdCW135.Name = "cmdCW135"
        Me.cmdCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW135.TabIndex = 109
        Me.cmdCW135.Tag = "10"
        Me.cmdCW135.Text = "CW135"
        Me.cmdCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW135.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(481, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "모터방향"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCCW135
        '
        Me.cmdCCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW135.Location = New System.Drawing.Point(622, 140)
        Me.cmdCCW135.Name = "cmdCCW135"
        Me.cmdCCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW135.TabIndex = 108
        Me.cmdCCW135.Tag = "9"
        Me.cmdCCW135.Text = "CCW135"
        Me.cmdCCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW135.UseVisualStyleBackColor = False
        '
        'cmdCW180
        '
        Me.cmdCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW180.Location = New System.Drawing.Point(1266, 25)
        Me.cmdCW180.Name = "cmdCW180"
        Me.cmdCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW180.TabIndex = 107
        Me.cmdCW180.Tag = "8"
        Me.cmdCW180.Text = "CW180"
        Me.cmdCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW180
        '
        Me.cmdCCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW180.Location = New System.Drawing.Point(1174, 25)
        Me.cmdCCW180.Name = "cmdCCW180"
        Me.cmdCCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW180.TabIndex = 106
        Me.cmdCCW180.Tag = "7"
        Me.cmdCCW180.Text = "CCW180"
        Me.cmdCCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW180.UseVisualStyleBackColor = False
        '
        'FAN_MOTOR
        '
        Me.FAN_MOTOR.BackColor = System.Drawing.Color.White
        Me.FAN_MOTOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_MOTOR.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FAN_MOTOR.FormattingEnabled = True
        Me.FAN_MOTOR.Location = New System.Drawing.Point(304, 39)
        Me.FAN_MOTOR.Name = "FAN_MOTOR"
        Me.FAN_MOTOR.Size = New System.Drawing.Size(193, 24)
        Me.FAN_MOTOR.TabIndex = 0
        '
        'cmdCCW360
        '
        Me.cmdCCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW360.Location = New System.Drawing.Point(1082, 25)
        Me.cmdCCW360.Name = "cmdCCW360"
        Me.cmdCCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW360.TabIndex = 105
        Me.cmdCCW360.Tag = "6"
        Me.cmdCCW360.Text = "CCW360"
        Me.cmdCCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW360.UseVisualStyleBackColor = False
        '
        'cmdCW360
        '
        Me.cmdCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW360.Location = New System.Drawing.Point(990, 25)
        Me.cmdCW360.Name = "cmdCW360"
        Me.cmdCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW360.TabIndex = 104
        Me.cmdCW360.Tag = "5"
        Me.cmdCW360.Text = "CW360"
        Me.cmdCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW360.UseVisualStyleBackColor = False
        '
        'cmdCCW270
        '
        Me.cmdCCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW270.Location = New System.Drawing.Point(898, 25)
        Me.cmdCCW270.Name = "cmdCCW270"
        Me.cmdCCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW270.TabIndex = 103
        Me.cmdCCW270.Tag = "4"
        Me.cmdCCW270.Text = "CCW270"
        Me.cmdCCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW270.UseVisualStyleBackColor = False
        '
        'cmdCW270
        '
        Me.cmdCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW270.Location = New System.Drawing.Point(806, 25)
        Me.cmdCW270.Name = "cmdCW270"
        Me.cmdCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW270.TabIndex = 102
        Me.cmdCW270.Tag = "3"
        Me.cmdCW270.Text = "CW270"
        Me.cmdCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW270.UseVisualStyleBackColor = False
        '
        'cmdCW90
        '
        Me.cmdCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW90.Location = New System.Drawing.Point(714, 25)
        Me.cmdCW90.Name = "cmdCW90"
        Me.cmdCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW90.TabIndex = 101
        Me.cmdCW90.Tag = "2"
        Me.cmdCW90.Text = "CW90"
        Me.cmdCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW90.UseVisualStyleBackColor = False
        '
        'cmdCCW90
        '
        Me.cmdCCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW90.Location = New System.Drawing.Point(622, 25)
        Me.cmdCCW90.Name = "cmdCCW90"
        Me.cmdCCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW90.TabIndex = 100
        Me.cmdCCW90.Tag = "1"
        Me.cmdCCW90.Text = "CCW90"
        Me.cmdCCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW90.UseVisualStyleBackColor = False
        '
        'GRID_DATA_T
        '
        Me.GRID_DATA_T.AllowUserToAddRows = False
        Me.GRID_DATA_T.AllowUserToDeleteRows = False
        Me.GRID_DATA_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_DATA_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_DATA_T.Location = New System.Drawing.Point(0, 0)
        Me.GRID_DATA_T.Name = "GRID_DATA_T"
        Me.GRID_DATA_T.ReadOnly = True
        Me.GRID_DATA_T.RowTemplate.Height = 23
        Me.GRID_DATA_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_DATA_T.Size = New System.Drawing.Size(1423, 298)
        Me.GRID_DATA_T.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.GRID_DATA_T, "콘트롤키 또는 시프트키를 사용하여 다중선택이 가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "더블클릭시 바로 다운받으실수 있습니다.")
        '
        'frm_Dwg_Upload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1423, 644)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Dwg_Upload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "표준도면관리"
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GRID_DATA_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb모델 As System.Windows.Forms.Label
    Friend WithEvents Lb호수 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FAN_SIZE As System.Windows.Forms.ComboBox
    Friend WithEvents Lb송풍방향 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DIRECTION_FAN As System.Windows.Forms.ComboBox
    Friend WithEvents Lb모터방향 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DIRECTION_MOTOR As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB표준도면코드 As System.Windows.Forms.TextBox
    Friend WithEvents BT_STD_DWG_DOWNLOAD As System.Windows.Forms.Button
    Friend WithEvents BT_STD_DWG_UPLOAD As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents imgMotorPos As System.Windows.Forms.ImageList
    Friend WithEvents btnMotorZ As System.Windows.Forms.Button
    Friend WithEvents btnMotorW As System.Windows.Forms.Button
    Friend WithEvents btnMotorX As System.Windows.Forms.Button
    Friend WithEvents btnMotorY As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pbxMotor As System.Windows.Forms.PictureBox
    Friend WithEvents MOTOR_BASE As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lb모터베이스 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GRID_DATA_T As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents FAN_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents FAN_TYPE_DETAIL As System.Windows.Forms.ComboBox
    Friend WithEvents FAN_MOTOR As System.Windows.Forms.ComboBox
    Friend WithEvents lb베아링 As System.Windows.Forms.Label
    Public WithEvents cmdCCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW90 As System.Windows.Forms.Button
    Public WithEvents cmdCCW90 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
