<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _MainForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_MainForm))
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.기초정보ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.사용자관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.설계정보관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.송풍기기초자료관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.표준특성커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.표준특석커브일괄생성ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.특성커브만들기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.성능커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.외부커브복사하기직교2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.개발자관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.프로그램업그레이드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.입찰및현성일정관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.수주출하관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.영업ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.견적서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.계약현황검색ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.영업자료관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.매출증권관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.내용증명관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.기술부ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.도면관리ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.표준도면관리ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.도면자동관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.도면대장관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.계약도면관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.품관부ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.테스트성적서등록관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.연구소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCA관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCABASEDATAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCAFEG관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.카다로그관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.암카카다로그생성_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.송풍기설계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.창WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.horizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.verticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusMSG = New System.Windows.Forms.ToolStripStatusLabel()
        Me.시스템사용현황ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuStrip1
        '
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기초정보ToolStripMenuItem, Me.ToolStripMenuItem3, Me.입찰및현성일정관리ToolStripMenuItem, Me.수주출하관리ToolStripMenuItem, Me.영업ToolStripMenuItem, Me.기술부ToolStripMenuItem, Me.품관부ToolStripMenuItem, Me.연구소ToolStripMenuItem, Me.송풍기설계ToolStripMenuItem, Me.창WToolStripMenuItem})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.MdiWindowListItem = Me.창WToolStripMenuItem
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(1374, 24)
        Me.menuStrip1.TabIndex = 2
        Me.menuStrip1.Text = "menuStrip1"
        '
        '기초정보ToolStripMenuItem
        '
        Me.기초정보ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.사용자관리ToolStripMenuItem, Me.설계정보관리ToolStripMenuItem, Me.개발자관리ToolStripMenuItem, Me.시스템사용현황ToolStripMenuItem})
        Me.기초정보ToolStripMenuItem.Name = "기초정보ToolStripMenuItem"
        Me.기초정보ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.기초정보ToolStripMenuItem.Tag = "990000"
        Me.기초정보ToolStripMenuItem.Text = "기초정보"
        '
        '사용자관리ToolStripMenuItem
        '
        Me.사용자관리ToolStripMenuItem.Name = "사용자관리ToolStripMenuItem"
        Me.사용자관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.사용자관리ToolStripMenuItem.Tag = "991000"
        Me.사용자관리ToolStripMenuItem.Text = "사용자관리"
        '
        '설계정보관리ToolStripMenuItem
        '
        Me.설계정보관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.송풍기기초자료관리ToolStripMenuItem, Me.표준특성커브관리ToolStripMenuItem, Me.표준특석커브일괄생성ToolStripMenuItem, Me.특성커브만들기ToolStripMenuItem, Me.ToolStripMenuItem2, Me.성능커브관리ToolStripMenuItem, Me.외부커브복사하기직교2ToolStripMenuItem})
        Me.설계정보관리ToolStripMenuItem.Name = "설계정보관리ToolStripMenuItem"
        Me.설계정보관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.설계정보관리ToolStripMenuItem.Tag = "992000"
        Me.설계정보관리ToolStripMenuItem.Text = "설계정보관리"
        '
        '송풍기기초자료관리ToolStripMenuItem
        '
        Me.송풍기기초자료관리ToolStripMenuItem.Name = "송풍기기초자료관리ToolStripMenuItem"
        Me.송풍기기초자료관리ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.송풍기기초자료관리ToolStripMenuItem.Text = "송풍기 기초자료관리"
        '
        '표준특성커브관리ToolStripMenuItem
        '
        Me.표준특성커브관리ToolStripMenuItem.Name = "표준특성커브관리ToolStripMenuItem"
        Me.표준특성커브관리ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.표준특성커브관리ToolStripMenuItem.Tag = "992030"
        Me.표준특성커브관리ToolStripMenuItem.Text = "비암카 표준특성커브 관리"
        '
        '표준특석커브일괄생성ToolStripMenuItem
        '
        Me.표준특석커브일괄생성ToolStripMenuItem.Name = "표준특석커브일괄생성ToolStripMenuItem"
        Me.표준특석커브일괄생성ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.표준특석커브일괄생성ToolStripMenuItem.Tag = "992040"
        Me.표준특석커브일괄생성ToolStripMenuItem.Text = "비암카 표준특성커브 일괄생성"
        '
        '특성커브만들기ToolStripMenuItem
        '
        Me.특성커브만들기ToolStripMenuItem.Name = "특성커브만들기ToolStripMenuItem"
        Me.특성커브만들기ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.특성커브만들기ToolStripMenuItem.Tag = "992070"
        Me.특성커브만들기ToolStripMenuItem.Text = "외부커브 복사하기(직교)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripMenuItem2.Tag = "992070"
        Me.ToolStripMenuItem2.Text = "외부커브 복사하기(로그)"
        '
        '성능커브관리ToolStripMenuItem
        '
        Me.성능커브관리ToolStripMenuItem.Name = "성능커브관리ToolStripMenuItem"
        Me.성능커브관리ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.성능커브관리ToolStripMenuItem.Tag = "992060"
        Me.성능커브관리ToolStripMenuItem.Text = "성능커브관리(커브비교)"
        Me.성능커브관리ToolStripMenuItem.Visible = False
        '
        '외부커브복사하기직교2ToolStripMenuItem
        '
        Me.외부커브복사하기직교2ToolStripMenuItem.Name = "외부커브복사하기직교2ToolStripMenuItem"
        Me.외부커브복사하기직교2ToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.외부커브복사하기직교2ToolStripMenuItem.Text = "외부커브 복사하기(직교) 2"
        '
        '개발자관리ToolStripMenuItem
        '
        Me.개발자관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.프로그램업그레이드ToolStripMenuItem})
        Me.개발자관리ToolStripMenuItem.Name = "개발자관리ToolStripMenuItem"
        Me.개발자관리ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.개발자관리ToolStripMenuItem.Tag = "994000"
        Me.개발자관리ToolStripMenuItem.Text = "개발자관리"
        '
        '프로그램업그레이드ToolStripMenuItem
        '
        Me.프로그램업그레이드ToolStripMenuItem.Name = "프로그램업그레이드ToolStripMenuItem"
        Me.프로그램업그레이드ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.프로그램업그레이드ToolStripMenuItem.Tag = "994030"
        Me.프로그램업그레이드ToolStripMenuItem.Text = "프로그램업그레이드"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(103, 20)
        Me.ToolStripMenuItem3.Text = "부서별일정관리"
        '
        '입찰및현성일정관리ToolStripMenuItem
        '
        Me.입찰및현성일정관리ToolStripMenuItem.Name = "입찰및현성일정관리ToolStripMenuItem"
        Me.입찰및현성일정관리ToolStripMenuItem.Size = New System.Drawing.Size(127, 20)
        Me.입찰및현성일정관리ToolStripMenuItem.Text = "입찰및현설일정관리"
        '
        '수주출하관리ToolStripMenuItem
        '
        Me.수주출하관리ToolStripMenuItem.Name = "수주출하관리ToolStripMenuItem"
        Me.수주출하관리ToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.수주출하관리ToolStripMenuItem.Tag = "101070"
        Me.수주출하관리ToolStripMenuItem.Text = "수주출하현황"
        '
        '영업ToolStripMenuItem
        '
        Me.영업ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.견적서관리ToolStripMenuItem, Me.계약현황검색ToolStripMenuItem, Me.영업자료관리ToolStripMenuItem})
        Me.영업ToolStripMenuItem.Name = "영업ToolStripMenuItem"
        Me.영업ToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.영업ToolStripMenuItem.Tag = "100000"
        Me.영업ToolStripMenuItem.Text = "영업(&S)"
        '
        '견적서관리ToolStripMenuItem
        '
        Me.견적서관리ToolStripMenuItem.Name = "견적서관리ToolStripMenuItem"
        Me.견적서관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.견적서관리ToolStripMenuItem.Tag = "101050"
        Me.견적서관리ToolStripMenuItem.Text = "견적서관리"
        Me.견적서관리ToolStripMenuItem.ToolTipText = "견적서관리"
        '
        '계약현황검색ToolStripMenuItem
        '
        Me.계약현황검색ToolStripMenuItem.Name = "계약현황검색ToolStripMenuItem"
        Me.계약현황검색ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.계약현황검색ToolStripMenuItem.Text = "계약현황검색"
        '
        '영업자료관리ToolStripMenuItem
        '
        Me.영업자료관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.매출증권관리ToolStripMenuItem, Me.내용증명관리ToolStripMenuItem})
        Me.영업자료관리ToolStripMenuItem.Name = "영업자료관리ToolStripMenuItem"
        Me.영업자료관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.영업자료관리ToolStripMenuItem.Tag = "106000"
        Me.영업자료관리ToolStripMenuItem.Text = "영업자료관리"
        '
        '매출증권관리ToolStripMenuItem
        '
        Me.매출증권관리ToolStripMenuItem.Name = "매출증권관리ToolStripMenuItem"
        Me.매출증권관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.매출증권관리ToolStripMenuItem.Tag = "106020"
        Me.매출증권관리ToolStripMenuItem.Text = "매출증권관리"
        '
        '내용증명관리ToolStripMenuItem
        '
        Me.내용증명관리ToolStripMenuItem.Name = "내용증명관리ToolStripMenuItem"
        Me.내용증명관리ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.내용증명관리ToolStripMenuItem.Tag = "106030"
        Me.내용증명관리ToolStripMenuItem.Text = "내용증명관리"
        '
        '기술부ToolStripMenuItem
        '
        Me.기술부ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.도면관리ToolStripMenuItem1, Me.표준도면관리ToolStripMenuItem1, Me.도면자동관리ToolStripMenuItem, Me.도면대장관리ToolStripMenuItem, Me.계약도면관리ToolStripMenuItem})
        Me.기술부ToolStripMenuItem.Name = "기술부ToolStripMenuItem"
        Me.기술부ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.기술부ToolStripMenuItem.Tag = "400000"
        Me.기술부ToolStripMenuItem.Text = "기술부"
        '
        '도면관리ToolStripMenuItem1
        '
        Me.도면관리ToolStripMenuItem1.Name = "도면관리ToolStripMenuItem1"
        Me.도면관리ToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.도면관리ToolStripMenuItem1.Tag = "401000"
        Me.도면관리ToolStripMenuItem1.Text = "제작도면관리"
        '
        '표준도면관리ToolStripMenuItem1
        '
        Me.표준도면관리ToolStripMenuItem1.Name = "표준도면관리ToolStripMenuItem1"
        Me.표준도면관리ToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.표준도면관리ToolStripMenuItem1.Tag = "402000"
        Me.표준도면관리ToolStripMenuItem1.Text = "표준도면관리"
        '
        '도면자동관리ToolStripMenuItem
        '
        Me.도면자동관리ToolStripMenuItem.Name = "도면자동관리ToolStripMenuItem"
        Me.도면자동관리ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.도면자동관리ToolStripMenuItem.Tag = ""
        Me.도면자동관리ToolStripMenuItem.Text = "도면자동생성관리"
        '
        '도면대장관리ToolStripMenuItem
        '
        Me.도면대장관리ToolStripMenuItem.Name = "도면대장관리ToolStripMenuItem"
        Me.도면대장관리ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.도면대장관리ToolStripMenuItem.Text = "도면대장관리"
        '
        '계약도면관리ToolStripMenuItem
        '
        Me.계약도면관리ToolStripMenuItem.Name = "계약도면관리ToolStripMenuItem"
        Me.계약도면관리ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.계약도면관리ToolStripMenuItem.Text = "계약도면관리"
        '
        '품관부ToolStripMenuItem
        '
        Me.품관부ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.테스트성적서등록관리ToolStripMenuItem})
        Me.품관부ToolStripMenuItem.Name = "품관부ToolStripMenuItem"
        Me.품관부ToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.품관부ToolStripMenuItem.Tag = "300000"
        Me.품관부ToolStripMenuItem.Text = "품질보증부"
        '
        '테스트성적서등록관리ToolStripMenuItem
        '
        Me.테스트성적서등록관리ToolStripMenuItem.Name = "테스트성적서등록관리ToolStripMenuItem"
        Me.테스트성적서등록관리ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.테스트성적서등록관리ToolStripMenuItem.Tag = "301000"
        Me.테스트성적서등록관리ToolStripMenuItem.Text = "테스트성적서등록관리"
        '
        '연구소ToolStripMenuItem
        '
        Me.연구소ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCA관리ToolStripMenuItem, Me.카다로그관리ToolStripMenuItem})
        Me.연구소ToolStripMenuItem.Name = "연구소ToolStripMenuItem"
        Me.연구소ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.연구소ToolStripMenuItem.Tag = "250000"
        Me.연구소ToolStripMenuItem.Text = "연구소"
        '
        'AMCA관리ToolStripMenuItem
        '
        Me.AMCA관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCABASEDATAToolStripMenuItem, Me.AMCAFEG관리ToolStripMenuItem})
        Me.AMCA관리ToolStripMenuItem.Name = "AMCA관리ToolStripMenuItem"
        Me.AMCA관리ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AMCA관리ToolStripMenuItem.Tag = "251000"
        Me.AMCA관리ToolStripMenuItem.Text = "암카타입 자료 관리"
        '
        'AMCABASEDATAToolStripMenuItem
        '
        Me.AMCABASEDATAToolStripMenuItem.Name = "AMCABASEDATAToolStripMenuItem"
        Me.AMCABASEDATAToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AMCABASEDATAToolStripMenuItem.Tag = "251010"
        Me.AMCABASEDATAToolStripMenuItem.Text = "암카타입 기초자료관리"
        '
        'AMCAFEG관리ToolStripMenuItem
        '
        Me.AMCAFEG관리ToolStripMenuItem.Name = "AMCAFEG관리ToolStripMenuItem"
        Me.AMCAFEG관리ToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.AMCAFEG관리ToolStripMenuItem.Tag = "251030"
        Me.AMCAFEG관리ToolStripMenuItem.Text = "업체별 효율비교표"
        '
        '카다로그관리ToolStripMenuItem
        '
        Me.카다로그관리ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.암카카다로그생성_ToolStripMenuItem})
        Me.카다로그관리ToolStripMenuItem.Name = "카다로그관리ToolStripMenuItem"
        Me.카다로그관리ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.카다로그관리ToolStripMenuItem.Text = "카다로그관리"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ToolStripMenuItem1.Tag = "251020"
        Me.ToolStripMenuItem1.Text = "암카타입 카다로그생성"
        '
        '암카카다로그생성_ToolStripMenuItem
        '
        Me.암카카다로그생성_ToolStripMenuItem.Name = "암카카다로그생성_ToolStripMenuItem"
        Me.암카카다로그생성_ToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.암카카다로그생성_ToolStripMenuItem.Tag = "251020"
        Me.암카카다로그생성_ToolStripMenuItem.Text = "비암카 카다로그생성"
        '
        '송풍기설계ToolStripMenuItem
        '
        Me.송풍기설계ToolStripMenuItem.Name = "송풍기설계ToolStripMenuItem"
        Me.송풍기설계ToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.송풍기설계ToolStripMenuItem.Tag = "999999"
        Me.송풍기설계ToolStripMenuItem.Text = "송풍기설계"
        '
        '창WToolStripMenuItem
        '
        Me.창WToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cascadeToolStripMenuItem, Me.horizontalToolStripMenuItem, Me.verticalToolStripMenuItem})
        Me.창WToolStripMenuItem.Name = "창WToolStripMenuItem"
        Me.창WToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.창WToolStripMenuItem.Tag = "-1"
        Me.창WToolStripMenuItem.Text = "창(&W)"
        '
        'cascadeToolStripMenuItem
        '
        Me.cascadeToolStripMenuItem.Name = "cascadeToolStripMenuItem"
        Me.cascadeToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.cascadeToolStripMenuItem.Tag = "-1"
        Me.cascadeToolStripMenuItem.Text = "계단식배열(&C)"
        '
        'horizontalToolStripMenuItem
        '
        Me.horizontalToolStripMenuItem.Name = "horizontalToolStripMenuItem"
        Me.horizontalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.horizontalToolStripMenuItem.Tag = "-1"
        Me.horizontalToolStripMenuItem.Text = "수평배열(&H)"
        '
        'verticalToolStripMenuItem
        '
        Me.verticalToolStripMenuItem.Name = "verticalToolStripMenuItem"
        Me.verticalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.verticalToolStripMenuItem.Tag = "-1"
        Me.verticalToolStripMenuItem.Text = "수직배열(&V)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusUser, Me.ToolStripStatusMSG})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 889)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1374, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusUser
        '
        Me.ToolStripStatusUser.Name = "ToolStripStatusUser"
        Me.ToolStripStatusUser.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusUser.Text = "StatusUser"
        '
        'ToolStripStatusMSG
        '
        Me.ToolStripStatusMSG.Name = "ToolStripStatusMSG"
        Me.ToolStripStatusMSG.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusMSG.Text = "StatusMSG"
        '
        '시스템사용현황ToolStripMenuItem
        '
        Me.시스템사용현황ToolStripMenuItem.Name = "시스템사용현황ToolStripMenuItem"
        Me.시스템사용현황ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.시스템사용현황ToolStripMenuItem.Text = "시스템사용현황"
        '
        '_MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1374, 911)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.menuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "_MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "태일송풍기 설계시스템"
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents menuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents 기초정보ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 사용자관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 개발자관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프로그램업그레이드ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 영업ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 견적서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 영업자료관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 매출증권관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 내용증명관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 연구소ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents AMCA관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCABASEDATAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCAFEG관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 품관부ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 테스트성적서등록관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 기술부ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 도면관리ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 표준도면관리ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 도면자동관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 도면대장관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 계약도면관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 창WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents horizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents verticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 송풍기설계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 카다로그관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 암카카다로그생성_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusMSG As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents 설계정보관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준특성커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준특석커브일괄생성ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 성능커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 특성커브만들기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 송풍기기초자료관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 계약현황검색ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 외부커브복사하기직교2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 입찰및현성일정관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 수주출하관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 시스템사용현황ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
