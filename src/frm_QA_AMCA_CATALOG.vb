Imports System.Math
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D.DashCap
Imports System.Drawing.Drawing2D.DashStyle
Imports System.Drawing.Drawing2D.LineJoin
Imports System.Drawing.Bitmap
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TB_FAN_ANGLE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_FANSIZE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_FAN_TYPE_DETAIL As System.Windows.Forms.ComboBox
    Friend WithEvents TB_WHEEL_DIA As System.Windows.Forms.ComboBox
    Friend WithEvents BT_SOUND_CAL As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents BT_SOUND_CAL_SAVE_ALL As System.Windows.Forms.Button
    Friend WithEvents BT_SOUND_CAL_SAVE_SELECT As System.Windows.Forms.Button

    Private _AMCA_CAT_T_REC As _AMCA_CATALOG_T_REC
    Private MIN_MAX_AMCA_REC As MIN_MAX_AMCA_STRUCT
    Public _BezierSpline As Mod_Spline
    ''' <summary>
    ''' Both fields share the type AMCA_MASTER but are separate fields, one for performance data and
    ''' one for noise data.
    ''' </summary>
    Private AMCA_성능 As AMCA_MASTER, AMCA_소음 As AMCA_MASTER
    Private AMCA_DATA As AMCA_성능_CACULATION
    Private TB성능자료_NAME() As String, TB_AMCA_NO() As String
    ''' <summary>
    ''' Declared without As, so all three are Object and every member call on them is resolved at
    ''' run time. This compiles only under Option Strict Off, and a misspelled member fails only
    ''' when that line runs.
    ''' </summary>
    Private ExcelApp, xlBook, mysheet

    '********************************************************************************
    'DATA_GRID에 검색
    Private d_Adapter As Data.Common.DbDataAdapter
    ''' <summary>
    ''' A DbCommandBuilder can generate insert, update and delete commands only when the adapter's
    ''' select command reads a single table and returns its primary or unique key. Otherwise the
    ''' first Update call throws.
    ''' </summary>
    Private commandbuilder As Data.Common.DbCommandBuilder
    Private NOW_DATE As String
    '****** 계산 자료 변수 *************************************************************

    Private STR() As String                           'PERFORM DATA중 일부만 저장
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until ReDim, and reading their length or an
    ''' element before that throws NullReferenceException. The same holds for the other unsized
    ''' arrays in this class.
    ''' </summary>
    Private LIST_CMM() As Double                       'LIST_CMM VALUE
    Private LIST_MMAQ() As Double                      'LIST_MMAQ VALUE
    Private G_CMM_START As Double                      '그래프 출력 시작풍량
    '**********************************************************************************
    '성능 배열 정보 형태를 => AMCA TABLE에 맞는 행태로 바꾸어    
    '성능배열 ==> [의미] (배열, AMCA CURVE RECORD NO)([첫번째배열index],[두번째 배열 index])
    '[의미] 배열 좌표가 (AMCA RPM 순차번호, AMCA CURVE RECORD NO)로 이루어지며
    '각 좌표는 AMCA_성능_T_REC._AMCA_rec() => 레코드번호에 해당되며, 레코드 번호 순으로 [패턴,설치,흡입] 순서로 저장
    Private _AMCA_성능리스트(,) As _AMCA_PERFORM_STRUCT
    Private ORG_SHEET As String
    Private _AMCA_CATALOG_MASTER_REC As _AMCA_CATALOG_MASTER_STRUCT 'CATALOG RECORD DEFINITION

    Private _FAN_INFO_REC_() As _FAN_INFO               'Selected FAN INFO RECORD STRUCT
    Private _AMCA_CURVE_ARRAY() As AMCA_Struct
    Private _AMCA_소음_ARRAY() As _AMCA_소음
    Private FAN_DEFINE_REC_() As FAN_DEFINE_T_REC
    ''' <summary>
    ''' Both start at 0, which is also the first array index, so 0 alone cannot mean that no
    ''' definition is selected.
    ''' </summary>
    Private FAN_DEFINE_NO As Integer
    Private FAN_DEFINE_REC_NO As Integer
    Private DB_CURVE() As DB_CURVE_MAIN

End Class
