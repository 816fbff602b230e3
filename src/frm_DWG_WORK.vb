' Declares part of a Windows Forms form: its designer-bound controls, late-bound Excel handles,
' file and SQL string state, and a fixed SELECT over the table named by TABLE_DWG_WORK_T, with a
' constructor that builds the controls and a Dispose that releases the component container.
Imports System.Data.OleDb
Imports _Dorrerix_Fan_Design.Mod_Fan_Define_Rec_Var

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TB_FAN풀리외경 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TB_MOTOR풀리형식 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TB_FAN풀리형식 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TB_샤프트길이 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB_샤프트두께 As System.Windows.Forms.TextBox
    Friend WithEvents CB_IP등급 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents CB_냉각날개유무 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_MOTOR_DIR As System.Windows.Forms.ComboBox
    Friend WithEvents _첨부화일_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TB비고_검색 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Typed as Object, so every Excel call made through these is late-bound and resolved at run
    ''' time.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    Dim OPEN_FILENAME As String
    Dim SAVE_FILENAME As String
    Dim OPEN_DIR As String
    Dim OPEN_NAME As String
    Dim SQL As String
    Dim SSQL As String
    Dim i As Integer, j As Integer
    Dim FILE_CHK As Boolean
    ''' <summary>
    ''' VB array bounds are upper bounds, so each of these holds 11 entries, indexes 0 through 10.
    ''' </summary>
    Dim 부품도면(10) As String
    Dim 부품도면명(10) As String
    Dim DB_LOAD As Boolean
    ''' <summary>
    ''' Declared without dimensions, so it stays Nothing until it is dimensioned or assigned.
    ''' </summary>
    Dim 송풍기_종류(,) As String
    ''' <summary>
    ''' Concatenated when the instance is created, so it captures the value TABLE_DWG_WORK_T has at
    ''' that moment; REVISION is returned under the alias REV.
    ''' </summary>
    Dim SELECT_STR As String = "  SELECT [도면번호], [REVISION] AS [REV], [주문서번호], [주문일련번호], [거래처], [모델], [규격], [풍량], [정압], [온도], [HP], [p], [Hz], [Volt], " &
                                " [RPM], [F_BEARING], [M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [댐퍼], [조인트], [소음기], [IVD], [방진], [방향], " &
                                " [비고1], [비고2], [비고3], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면], [기타도면1], " &
                                " [기타도면2], [기타도면3], [기타도면4], [외장_A], [외장_D1], [외장_D2], 방진종류, IP등급, 케이싱보온유무, 냉각날개유무, 샤프트두께, 샤프트길이, FAN풀리형식, FAN풀리외경, MOTOR풀리형식, MOTOR풀리외경, [MOTOR_DIR], [자동도면], [PRJNO], [작성자], [작성일], " &
                                " [견적자동생성] " &
                                " FROM " & TABLE_DWG_WORK_T

    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and only if a container was
        ' ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
