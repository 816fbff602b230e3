' Designer-generated half of a Windows Forms window that declares the window's controls and its
' private working state. It holds two buttons, a print document with preview and printer dialogs,
' a context menu with three items, and many Label controls grouped in panels and group boxes. The
' constructor builds the controls, and Dispose releases the components container. The remaining
' fields are numbers, flags, strings and late-bound object slots. They start at their language
' defaults until other code assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control field holds an instance
    ''' before any other code in the form touches it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components is never dereferenced when it is Nothing. When
        ' disposing is False, as on a finalizer path, the container is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own window and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field connects its object's events to any procedure with a matching Handles
    ''' clause. Assigning a new object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label5_8 As System.Windows.Forms.Label
    Friend WithEvents _Label5_7 As System.Windows.Forms.Label
    Friend WithEvents _Label5_6 As System.Windows.Forms.Label
    Friend WithEvents _Label5_5 As System.Windows.Forms.Label
    Friend WithEvents _Label5_4 As System.Windows.Forms.Label
    Friend WithEvents _Label5_3 As System.Windows.Forms.Label
    Friend WithEvents _Label5_2 As System.Windows.Forms.Label
    Friend WithEvents _Label5_1 As System.Windows.Forms.Label
    Friend WithEvents _Label5_0 As System.Windows.Forms.Label
    Friend WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label6_4 As System.Windows.Forms.Label
    Friend WithEvents _Label6_3 As System.Windows.Forms.Label
    Friend WithEvents _Label6_2 As System.Windows.Forms.Label
    Friend WithEvents _Label6_1 As System.Windows.Forms.Label
    Friend WithEvents _Label6_0 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents _Label3_16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The fields whose names start with Line are Label controls, not shape objects, so they have
    ''' the same properties and events as the other labels.
    ''' </summary>
    Friend WithEvents Line5 As System.Windows.Forms.Label
    Friend WithEvents _Line1_14 As System.Windows.Forms.Label
    Friend WithEvents _Label4_14 As System.Windows.Forms.Label
    Friend WithEvents _Label4_13 As System.Windows.Forms.Label
    Friend WithEvents _Label4_12 As System.Windows.Forms.Label
    Friend WithEvents _Label4_11 As System.Windows.Forms.Label
    Friend WithEvents _Label4_10 As System.Windows.Forms.Label
    Friend WithEvents _Label4_9 As System.Windows.Forms.Label
    Friend WithEvents _Label4_8 As System.Windows.Forms.Label
    Friend WithEvents _Label4_6 As System.Windows.Forms.Label
    Friend WithEvents _Label4_5 As System.Windows.Forms.Label
    Friend WithEvents _Label4_4 As System.Windows.Forms.Label
    Friend WithEvents _Label4_3 As System.Windows.Forms.Label
    Friend WithEvents _Label4_2 As System.Windows.Forms.Label
    Friend WithEvents _Label4_1 As System.Windows.Forms.Label
    Friend WithEvents _Label4_0 As System.Windows.Forms.Label
    Friend WithEvents _Label3_7 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents Line4 As System.Windows.Forms.Label
    Friend WithEvents Line3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_14 As System.Windows.Forms.Label
    Friend WithEvents _Label2_13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_12 As System.Windows.Forms.Label
    Friend WithEvents _Label2_11 As System.Windows.Forms.Label
    Friend WithEvents _Label2_10 As System.Windows.Forms.Label
    Friend WithEvents _Label2_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents _Line1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_14 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_12 As System.Windows.Forms.Label
    Friend WithEvents _Line1_11 As System.Windows.Forms.Label
    Friend WithEvents _Line1_10 As System.Windows.Forms.Label
    Friend WithEvents _Line1_9 As System.Windows.Forms.Label
    Friend WithEvents _Line1_8 As System.Windows.Forms.Label
    Friend WithEvents _Line1_7 As System.Windows.Forms.Label
    Friend WithEvents _Line1_6 As System.Windows.Forms.Label
    Friend WithEvents _Line1_5 As System.Windows.Forms.Label
    Friend WithEvents _Line1_4 As System.Windows.Forms.Label
    Friend WithEvents _Line1_3 As System.Windows.Forms.Label
    Friend WithEvents _Line1_2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_1 As System.Windows.Forms.Label
    Friend WithEvents _Line1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents BT_CLOSE As System.Windows.Forms.Button
    Friend WithEvents BT_PRINT As System.Windows.Forms.Button
    ''' <summary>
    ''' The print document, preview dialog and printer dialog are separate components. The dialogs
    ''' act on a document only once one is assigned to their Document property.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The three menu item fields below belong to this context menu. How a click on an item is
    ''' handled is defined outside these declarations.
    ''' </summary>
    Friend WithEvents ContextMenuPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 엑셀출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 인쇄출력ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프린터선택ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyPrintDialog As System.Windows.Forms.PrintDialog

    ''' <summary>
    ''' The bound 10 gives HEIGHTTYPE eleven elements, indexed 0 through 10. HEIGHTTYPE_GRP is a
    ''' plain Integer, not an array.
    ''' </summary>
    Private HEIGHTTYPE(10) As Integer, HEIGHTTYPE_GRP As Integer

    ''' <summary>
    ''' No bounds are given, so IsoData is Nothing until it is ReDim'd or assigned, and indexing it
    ''' before then throws.
    ''' </summary>
    Private IsoData() As _IsoDATA

    ''' <summary>
    ''' The flag is Public so code outside the form can read or set it, and it starts as False.
    ''' </summary>
    Public AntiVibLoadOK As Boolean = False

    ''' <summary>
    ''' These public strings default to Nothing, not an empty string, until a caller assigns them.
    ''' </summary>
    Public EnterpriseName As String
    Public Model As String
    Public 변위량 As String
    Public ResultModel As String
    '전역변수
    Private FAN_NO As Integer
    Private MOTORNO As Integer
    Private IndexBuffer As Integer
    '============================
    Private Weight1 As Double
    Private Weight2 As Double
    Private Weight As Double
    '============================
    Private Result_Init As Boolean = False   '결과 화면에 디스플레이완료
    Private FORM_LOADING As Boolean = False  '폼 로딩중
    Private OPEN_화일명칭 As String
    Private SAVE_화일명칭 As String
    Private NOW_DATE As String
    '================================================
    Private ExcelApp, xlBook, mysheet As Object
    ''' <summary>
    ''' This flag starts as False.
    ''' </summary>
    Private PRINT_PRECIEW As Boolean = False
    '============================

End Class
