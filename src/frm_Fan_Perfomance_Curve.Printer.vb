' Shows a modal print preview of the data sheet with line spacing 1.7 and a 47-line limit, then
' sets them to 1.5 and 53 once the preview closes.
Partial Public Class frm_Fan_Perfomance_Curve
    Inherits System.Windows.Forms.Form

#Region "출력 관련 프로그램 "
    Public Sub PRINT_PRINTER()


        LINE_HEIGHT_SCALE = 1.7
        EndLine = 47


        '출력 셋팅
        If PRT_result Is Nothing Then Call PREINTER_SELECT()
        PrintDocument1.PrinterSettings = PRT_result
        PrintDocument1.DocumentName = "DATA SHEET"

        PrintPreviewDialog1.Document = PrintDocument1
        PRINT_PRECIEW = True
        ' ShowDialog blocks until the preview window closes, so PRINT_PRECIEW stays True only
        ' while the preview is open.
        PrintPreviewDialog1.ShowDialog()
        PRINT_PRECIEW = False

        LINE_HEIGHT_SCALE = 1.5
        EndLine = 53

    End Sub

#End Region

End Class
