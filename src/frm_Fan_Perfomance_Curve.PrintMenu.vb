' Clicking the print button pops up a menu whose items send output to Excel or the printer through
' PRINT_EXCELL and PRINT_PRINTER; errors while showing the menu appear in a message box.
Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

    Private Sub BT_PRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_PRINT.Click
        On Error GoTo ERROR_PROC
        ' (Width, 0) is relative to the button, which places the menu at its top-right corner.
        ContextMenuPrint.Show(BT_PRINT, New Point(BT_PRINT.Width, 0))
ERROR_PROC:
        ' Normal flow also falls through this label, so the check keeps the box hidden when
        ' nothing failed.
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" _
                       & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    '엑셀로 출력함
    Private Sub 엑셀출력ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 엑셀출력ToolStripMenuItem.Click
        Call PRINT_EXCELL()
    End Sub

    '프린터로 출력함
    Private Sub 인쇄출력ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 인쇄출력ToolStripMenuItem.Click
        Call PRINT_PRINTER()
    End Sub
End Class
