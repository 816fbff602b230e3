' Handles the form's printer-selection menu click by calling PREINTER_SELECT, then PRINT_PRINTER
' only when that call returns True.
Imports SergeUtils.CmnDataUtils
Imports SergeUtils.EasyCompute
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Math

Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

    Private Sub 프린터선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 프린터선택ToolStripMenuItem.Click
        ' When PREINTER_SELECT returns False, nothing is printed and the handler just returns.
        If PREINTER_SELECT() Then
            PRINT_PRINTER()
        End If
    End Sub
End Class
