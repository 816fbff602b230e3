' Holds the form-level state of a Windows Forms form for test data: its child controls, per-curve
' Polygon and DrawPoint lists, point arrays and scale factors for drawing, and DataTables with a
' provider-neutral adapter and command builder for records. The tbBOX_NAME array drives two
' parallel arrays, tbBOX_ and tbBOX_DEFAULT, sized from its upper bound so index i in each refers
' to the same field. The constructor only runs InitializeComponent, and Dispose frees the
' components container before the base form disposes.
Imports SergeUtils
Imports _Dorrerix_Fan_Design._FAN__Record_Define

Imports System
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports vb = Microsoft.VisualBasic
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_AMCA_TEST_Data
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Several of these text boxes, such as TB풍량사용구간시작, TBrho_kg and TBPb_Kpa, carry a "TB" prefix
    ''' plus a name that also appears in tbBOX_NAME.
    ''' </summary>
    Friend WithEvents 암카단위기준 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TB풍량사용구간시작 As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량사용구간종료 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents BT_AUTO_CAL As System.Windows.Forms.Button
    Friend WithEvents TB풍량시작_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량종료_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량시작_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량종료_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB효율표시_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB효율표시포인트 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBL_XY_POS As System.Windows.Forms.Label
    Friend WithEvents LBL_MAX_PT As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TBrho_kg As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TBPb_Kpa As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

    Private _SupportPoints As New List(Of DrawPoint)
    ''' <summary>
    ''' Each curve kind has its own Polygon list, and these lists are Public so code outside the
    ''' form can read or replace them.
    ''' </summary>
    Public CURVE_정압 As New List(Of Polygon)
    Public CURVE_전압 As New List(Of Polygon)
    Public CURVE_축동력 As New List(Of Polygon)
    Public CURVE_정압효율 As New List(Of Polygon)
    Public CURVE_전압효율 As New List(Of Polygon)
    Public CURVE_효율 As New List(Of Polygon)
    Public CURVE_SEARCH As New List(Of Polygon)

    ''' <summary>
    ''' Support-point lists run parallel to the CURVE_ lists, one per curve kind, including the
    ''' SEARCH curve.
    ''' </summary>
    Public _정압SupportPoints As New List(Of DrawPoint)
    Public _전압SupportPoints As New List(Of DrawPoint)
    Public _축동력SupportPoints As New List(Of DrawPoint)
    Public _정압효율SupportPoints As New List(Of DrawPoint)
    Public _전압효율SupportPoints As New List(Of DrawPoint)
    Public _SEARCHSupportPoints As New List(Of DrawPoint)

    Private _HighlightIndex As Integer
    Private _DragGrabOffset As Point


    Private _Polygon As New Polygon
    Private _CubicSpline As New CubicSpline
    ''' <summary>
    ''' An upper bound of 8 gives nine elements, indices 0 through 8.
    ''' </summary>
    Private _BezierSpline(8) As Mod_Spline
    Private _BezierPathPoints As New Polygon
    Private _ToInterpolate As Polygon
    ''' <summary>
    ''' WithEvents lets methods of this form handle _Pointer's events through Handles clauses.
    ''' </summary>
    Private WithEvents _Pointer As New DrawPoint
    ''' <summary>
    ''' Keys are toolbar buttons, so a Polygon can be found from the button that was used.
    ''' </summary>
    Private _CurveDic As New Dictionary(Of ToolStripButton, Polygon)
    Private _UserManual As New ControlCaption

    Dim DRAW_ON As Boolean = False
    Dim PICTURE_SCALE As Double = 1
    Dim PICTURE_SIZE As Size

    Dim S_CNT As Integer = 30

    ''' <summary>
    ''' These arrays are declared without a size, so each is Nothing until code assigns it, and
    ''' indexing before that throws.
    ''' </summary>
    Dim pt정압() As PointF
    Dim pt동압() As PointF
    Dim pt전압() As PointF
    Dim pt정압효율() As PointF
    Dim pt전압효율() As PointF
    Dim pt축동력() As PointF
    Dim pt소음() As PointF
    Dim ptSEARCH() As PointF
    Dim pt_GUGAN_CMM() As PointF
    Dim MAX_PT As Integer
    Dim 소음MAX_PT As Integer
    Dim graphic As Graphics

    ''' <summary>
    ''' The scales start at 1, so drawing before they are set leaves values unscaled.
    ''' </summary>
    Dim ScaleX As Double = 1
    Dim ScaleY As Double = 1
    Dim Scale효율 As Double = 1
    Dim SAVE_화일명칭 As String
    Dim DinamicData As 베지어스플라인정보

    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double
    Dim Temp_Seq_No As String
    Dim Temp_Seq_No_소음 As String

    Dim GX, GY, OrgX As Double
    Dim GVar As GraphControlVar
    Dim AxGVar As GraphControlVar
    ''' <summary>
    ''' Each DataTable is created empty when the form is constructed.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim CURVE_table As New DataTable
    Dim 소음_table As New DataTable

    Dim Catalog_Sel_table As New DataTable
    Dim Catalog_Org_table As New DataTable

    Dim d_table As New DataTable
    Dim T_table As New DataTable
    Dim H_table As New DataTable
    Dim 정보목록_table As New DataTable

    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"

    ''' <summary>
    ''' The adapter and command builder use the Common base types, so an adapter from any provider
    ''' can be stored here.
    ''' </summary>
    Private d_Adapter As Common.DbDataAdapter
    Private schemaTable As New DataTable
    Private ds As New DataSet
    Private commandbuilder As Common.DbCommandBuilder
    Private SQL As String

    ''' <summary>
    ''' There are 36 names, so the upper bound is 35 and the arrays below each get 36 slots, indices
    ''' 0 to 35.
    ''' </summary>
    Dim tbBOX_NAME() As String = {"AMCA_NO", "MODEL", "검사업체", "검사일", "FAN모델", "시험규격_성능", "시험형식_성능", "TESTNO_성능", "시험규격_소음", "설치형식_소음", "TESTNO_소음", "검사담당", "InletArea_dia_inch", "InletArea_dia_mm", "rho_kg", "rho", "Pb_Kpa", "Pb", "RPM", "SHR", "blade", "RPM_SOUND", "풍량단위", "정압단위", "축동력단위", "풍량눈금갯수", "정압눈금갯수", "축동력눈금갯수", "풍량사용구간시작", "풍량사용구간종료", "풍량시작_CMS", "풍량종료_CMS", "풍량시작_PT", "풍량종료_PT", "효율표시포인트", "효율표시_PT"}
    ''' <summary>
    ''' Every TextBox slot starts as Nothing until code fills it.
    ''' </summary>
    Dim tbBOX_(tbBOX_NAME.GetUpperBound(0)) As TextBox
    Dim tbBOX_DEFAULT(tbBOX_NAME.GetUpperBound(0)) As String

    Dim AMCA_NO As Integer
    Dim NOW_DATE As String
    ''' <summary>
    ''' Both names share the As Boolean clause and start False.
    ''' </summary>
    Public 풍량사용구간시작, 풍량사용구간종료 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing when the designer added no components, so it is checked before
        ' Dispose is called.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
