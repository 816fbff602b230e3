' Prints the catalog, optionally through a dated drawing file handled by AUTOCAD_OPEN, then draws
' the graph at a fixed print size while PRINT_NOW is set and fills the first Excel page only when
' print option 0 is chosen. STRING_FIND adds a value to an array once.
Imports System.Drawing.Drawing2D
Partial Public Class frm_QA_AMCA_CATALOG
    Inherits System.Windows.Forms.Form

#Region " 카다로그_출력 "
    Sub 카다로그_출력()
        Dim DWG_OPENED As Boolean = False
        On Error GoTo ET
        Me.Cursor = Cursors.WaitCursor

        If CB_PRINT_DWG.Checked = True Then
            카다로그_DWG_ = True
            카다로그_ORG_DWG = App_Path & "\DOC\카다로그.DWG"
            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & TB_FANMODEL.Text & ".DWG"
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)
            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DWG"

            ' Any earlier file for the same model on the same date is removed first.
            If FileIO.FileSystem.GetFileInfo(카다로그_WORK_DWG).Exists Then
                FileIO.FileSystem.DeleteFile(카다로그_WORK_DWG)
            End If

            AUTOCAD_OPEN(카다로그_ORG_DWG, 카다로그_WORK_DWG)
            DWG_OPENED = True
        End If

        PRINT_NOW = True
        PRINT_W = 1390
        PRINT_H = 944
        DrawGraph_GRAPH()

        If Me.CB_PRINT_OPTION.SelectedIndex = 0 Then
            EXCELL_PRINT_PAGE_1()
        End If

        pbGraph_PRINT.Visible = False
        PRINT_NOW = False

        ' Cleared before ACAD_Close so that, if the close raises an error, the handler does not
        ' call it a second time.
        DWG_OPENED = False
        ACAD_Close(AcadDoc_Sheet)

ET:     카다로그_DWG_ = False
        Me.Cursor = Cursors.Default
        ' On error, the handler resets the print state and calls ACAD_Close only when the drawing
        ' was opened and not yet closed.
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
            pbGraph_PRINT.Visible = False
            PRINT_NOW = False
            If DWG_OPENED Then ACAD_Close(AcadDoc_Sheet)
        End If
    End Sub
#End Region

    Public Sub STRING_FIND(ByRef DATA_STR() As Double, ByVal DATA As Double)
        Dim CT As Integer
        For CT = 0 To DATA_STR.GetUpperBound(0)
            ' Zero marks a free slot, so {3,0,0} with 5 becomes {3,5,0}, while 3 leaves it
            ' unchanged. A full array without a match is also left unchanged.
            If DATA_STR(CT) = 0 Then
                DATA_STR(CT) = DATA
                Exit For
            ElseIf DATA_STR(CT) = DATA Then
                Exit For
            End If
        Next CT
    End Sub
End Class
