''' <summary>
''' Sending a grid to Excel, for the screens' "엑셀출력" buttons.
''' </summary>
Module ModExcell

    ''' <summary>
    ''' Writes GRID as it is shown into a new workbook: the header texts of the visible columns, in
    ''' their display order, on row 1, then each visible row's shown values from row 2. Excel is
    ''' left open for the user to save the book.
    ''' </summary>
    Public Sub TOEXCELL_GRID(ByVal GRID As DataGridView)
        On Error GoTo ERROR_PRC
        Dim OLD_CURSOR As Cursor = Cursor.Current
        Dim ExcelApp As Object
        Dim mysheet As Object
        Dim COLS As New List(Of DataGridViewColumn)
        Dim I, LINE As Integer

        For Each COL As DataGridViewColumn In GRID.Columns
            If COL.Visible Then COLS.Add(COL)
        Next
        COLS.Sort(Function(A, B) A.DisplayIndex.CompareTo(B.DisplayIndex))

        Cursor.Current = Cursors.WaitCursor
        ExcelApp = START_EXCELL()
        ExcelApp.Visible = True
        ExcelApp.Workbooks.Add()
        mysheet = ExcelApp.ActiveSheet

        For I = 0 To COLS.Count - 1
            EXCELL_CELL_EDIT(I + 1, 1, COLS(I).HeaderText, ExcelApp, mysheet)
        Next
        LINE = 1
        For Each ROW As DataGridViewRow In GRID.Rows
            If ROW.Visible And Not ROW.IsNewRow Then
                LINE = LINE + 1
                For I = 0 To COLS.Count - 1
                    EXCELL_CELL_EDIT(I + 1, LINE, CStr(ROW.Cells(COLS(I).Index).FormattedValue), ExcelApp, mysheet)
                Next
            End If
        Next

ERROR_PRC:
        Cursor.Current = OLD_CURSOR
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "TOEXCELL_GRID")
        End If
    End Sub
End Module
