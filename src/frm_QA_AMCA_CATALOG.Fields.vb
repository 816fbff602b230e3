' Holds the catalog form's state (data tables, a dataset, small numeric, pen and combo box arrays,
' editing and loading flags, remembered file and sheet names), plus its constructor and disposal.
Imports System.ComponentModel
Imports SergeUtils
Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Private schemaTable As New DataTable
    Private ds As New DataSet

    Private Catalog_table As New DataTable
    Private Catalog_Sel_table As New DataTable
    Private CatalogSHEET_table As New DataTable
    Private CatalogDBA_table As New DataTable
    Private 소음_table As New DataTable
    Private T_table As New DataTable
    Private d_table As New DataTable
    Private ORG_table As New DataTable
    ''' <summary>
    ''' In Visual Basic the bound is the upper index, so G_CMM_USE has two elements and G_DBA has
    ''' three.
    ''' </summary>
    Private G_CMM_USE(1) As Double
    Private G_DBA(2) As Double
    ''' <summary>
    ''' Each of these arrays has five slots, which stay Nothing until assigned.
    ''' </summary>
    Private PRINT_PEN(4) As Pen
    Private COLOR_COMBO(4) As ComboBox
    Private FORM_EDITING As Boolean = False
    Private FORM_LOADING As Boolean = False
    Private CB_AMCA_CURVE_OLD As String = ""
    Private CB_AMCA_DBA_OLD As String = ""
    Private SAVE_화일명칭 As String = ""
    Private OPEN_화일명칭 As String = ""
    Private Now_Sheet_Name As String = "" '2025-09-11

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, and the base Dispose runs in either
        ' case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "UTIL"

#End Region
End Class
