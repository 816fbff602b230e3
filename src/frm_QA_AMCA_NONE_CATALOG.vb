' Windows Forms form class whose part here holds the form's working state: data tables, Excel
' automation handles, curve records, pens, combo box arrays and editing flags. The constructor
' builds the controls through InitializeComponent, and Dispose releases the component container
' before passing control to the base form.
Imports System.Data.OleDb
Imports System.IO.Path
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_AMCA_NONE_CATALOG
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, because during finalization
        ' (disposing False) other managed objects may already have been collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so that the form's own window and resources are always
        ' freed.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Private _AMCA_CAT_T_REC As Mod_Curve_CALCULATION._AMCA_CATALOG_T_REC
    Private MIN_MAX_AMCA_REC As Mod_Curve_CALCULATION.MIN_MAX_AMCA_STRUCT

    Public _BezierSpline As Mod_Spline

    Private AMCA_성능 As Mod_Curve_CALCULATION.AMCA_MASTER
    Private AMCA_소음 As Mod_Curve_CALCULATION.AMCA_MASTER

    Private AMCA_DATA As Mod_Curve_CALCULATION.AMCA_성능_CACULATION

    Dim TB성능자료_NAME() As String
    Dim TB_AMCA_NO() As String
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object

    Dim d_Adapter As Data.Common.DbDataAdapter
    ''' <summary>
    ''' These DataTable and DataSet objects are created along with the form, so they exist before
    ''' any code fills them.
    ''' </summary>
    Dim schemaTable As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As Data.Common.DbCommandBuilder

    Dim Catalog_table As New DataTable
    Dim Catalog_Sel_table As New DataTable
    Dim CatalogSHEET_table As New DataTable
    Dim 소음_table As New DataTable

    Dim T_table As New DataTable
    Dim d_table As New DataTable
    Dim ORG_table As New DataTable

    Private NOW_DATE As String

    Private STR() As String
    Private LIST_CMM() As Double
    Private LIST_MMAQ() As Double
    Private G_CMM_START As Double
    ''' <summary>
    ''' VB array bounds are upper indices, so this holds two values, G_DBA holds three, and
    ''' PRINT_PEN and COLOR_COMBO hold five each.
    ''' </summary>
    Private G_CMM_USE(1) As Double
    Private G_DBA(2) As Double

    Private PRINT_PEN(4) As Pen
    Private COLOR_COMBO(4) As ComboBox
    Private FORM_EDITING As Boolean = False
    Private FORM_LOADING As Boolean = False
    Private CB_AMCA_CURVE_OLD As String = ""
    Private CB_AMCA_DBA_OLD As String = ""
    Private _AMCA_성능리스트(,) As Mod_Curve_CALCULATION._AMCA_PERFORM_STRUCT

    Private SAVE_화일명칭 As String = ""
    Private OPEN_화일명칭 As String = ""
    Private Now_Sheet_Name As String = ""
    Private ORG_SHEET As String

    Private SplineData() As _FAN__Record_Define.SplineInfo
    ''' <summary>
    ''' InitializeComponent must run first, because any later code that touches the controls needs
    ''' them to exist.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
    Private _AMCA_CATALOG_MASTER_REC As Mod_Curve_CALCULATION._AMCA_CATALOG_MASTER_STRUCT
    Private _FAN_INFO_REC_() As Mod_Fan_Define_Rec_Var._FAN_INFO
    Private FAN_DEFINE_REC_() As _FAN__Record_Define.FAN_DEFINE_T_REC
    Private FAN_DEFINE_NO As Integer
    Private FAN_DEFINE_REC_NO As Integer
    Private DB_CURVE() As Mod_Curve_CALCULATION.DB_CURVE_MAIN
    Private 풍량시작_PT As Integer


End Class
