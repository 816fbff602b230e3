' Declares the state of a Windows Forms window that manages curves: its designer controls, lookup
' arrays of fan type and curve type names, scale and range fields for drawing a graph, and
' DataTables for test, standard and AMCA data. The constructor runs InitializeComponent before
' anything else. Dispose releases the designer component container before handing off to the base
' form. The fields carry state between the form's methods.
Imports System.Data.OleDb
Imports SergeUtils.EasySQL
Imports SergeUtils.EasyString
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so handlers can attach through Handles clauses, and each
    ''' holds Nothing until assigned.
    ''' </summary>
    Friend WithEvents BT_TEST_ADD As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TB_TEST_RPM As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_IMPELLER As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_COLOR As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents BT_DOWN As System.Windows.Forms.Button
    Friend WithEvents BT_UP As System.Windows.Forms.Button
    Friend WithEvents BT_CURVE_DISP As System.Windows.Forms.Button
    Friend WithEvents Col_Color As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents CB_Tolerance As System.Windows.Forms.CheckBox
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbGraph_PRINT As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Seven fan type names, indexed 0 to 6.
    ''' </summary>
    Public FAN_TYPE_STRING() As String = {"AIR FOIL", "SIROCCO", "TURBO", "PLENUM", "TURBO BLOWER", "DUCT IN LINE", "MIXED BLOWER"}
    Public TOLLALANCE_CONSTANT() As Double = {0.058398, -0.404055, 2.249039, -6.227258, 9.03796, -6.527091, 1.854642}

    ' [ 엑셀 변수 선언 ] ========================================
    '
    '
    Private ScaleX As Double = 1
    ''' <summary>
    ''' Both scales start at 1, so multiplying by them leaves a value unchanged until they are set.
    ''' </summary>
    Private ScaleY As Double = 1
    Private DinamicData As _FAN__Record_Define.베지어스플라인정보
    Private OrgX As Double = 0
    Private graphic As System.Drawing.Graphics
    Private GX As Single                ' SINGLE 추가
    Private GY As Single                ' SINGLE 추가
    Private MAX풍량 As Double
    Private MIN풍량 As Double
    Private MAX정압 As Double
    Private MAX축동력 As Double
    Private MIN축동력 As Double
    Private GVar As _FAN__Record_Define.GraphControlVar
    Private AxGVar As _FAN__Record_Define.GraphControlVar
    Private Print_Mode As Boolean = False

    Private AMCA_NO_성능 As String = ""
    Private TEST_NO As String = ""
    Private TEMP_RPM As String = ""
    Private TEMP_RPM_EDIT As String = ""
    Private TEMP_IMPELLER As String = ""
    Private TEMP_IMPELLER_EDIT As String = ""
    Private TEMP_DENSITY As String = ""
    Private SelectCurve As Integer
    ''' <summary>
    ''' Three names at indices 0, 1 and 2.
    ''' </summary>
    Private CURVE_TYPE___NAME() As String = {"AMCA", "STD", "TEST"}
    Private _CURVE_MANAGER_REC() As _CURVE_MANAGER_RECORD
    Private FORM_LOAD As Boolean = False
    ''' <summary>
    ''' A VB upper bound of 50 gives 51 slots, indices 0 to 50.
    ''' </summary>
    Private FanDNo(50) As Integer
    ''' <summary>
    ''' The DataTables are created as field initializers, before the constructor body runs, while
    ''' d_Adapter stays Nothing until assigned.
    ''' </summary>
    Private Data_table_Test As New DataTable()
    Private d_Adapter As Data.Common.DbDataAdapter
    Private Data_table_Std As New DataTable()
    Private Data_table_Amca As New DataTable()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when no designer component was added. A false disposing skips
            ' managed cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
