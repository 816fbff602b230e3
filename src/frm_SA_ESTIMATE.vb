' Declares a form's state fields (late-bound Excel objects, a data table, search flags and a base
' query) and a constructor that builds the designer controls.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports _Dorrerix_Fan_Design.Mod_Fan_Define_Rec_Var


Partial Public Class frm_SA_ESTIMATE

    Private EST_DATE As String
    Private OPEN견적서화일 As String

    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object
    Dim Data_table As New DataTable
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    Public 일괄등록_화일 As String

    Public NOW_SEARCH As Boolean = False
    Public 현장명_검색중 As Boolean = False

    ''' <summary>
    ''' The trailing space lets a clause be appended directly after the table name.
    ''' </summary>
    Public SELECT_STR As String = "SELECT * FROM " & TABLE_SALE_ESTIMATE_T & " "

    ''' <summary>
    ''' A bound of 0 gives one element, at index 0.
    ''' </summary>
    Dim _AHU_DEF_TABLE_T_REC(0) As _AHU_DEF_TABLE_T_RECORD
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX


    Private FOAM_LODING As Boolean = False
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub
End Class
