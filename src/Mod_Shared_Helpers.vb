''' <summary>
''' Routines that modules and forms across the program share: ending a program's processes,
''' loading a picture, and the column definitions a form's controls describe.
''' </summary>
Module Mod_Shared_Helpers

    ''' <summary>
    ''' Ends every running process of the program PROCESS_NAME ("ACAD.EXE" ends each ACAD process),
    ''' with the name compared without case and without its extension (Windows gives a process name
    ''' without ".EXE", Mono keeps it). It waits a moment for each to exit, since callers delete the
    ''' program's file right after. A process that cannot be ended is passed over.
    ''' </summary>
    Public Sub Kill_Process(ByVal PROCESS_NAME As String)
        Dim NAME As String = IO.Path.GetFileNameWithoutExtension(PROCESS_NAME)
        For Each PROC As Process In Process.GetProcesses()
            Try
                If String.Equals(IO.Path.GetFileNameWithoutExtension(PROC.ProcessName), NAME, StringComparison.OrdinalIgnoreCase) Then
                    PROC.Kill()
                    PROC.WaitForExit(3000)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The picture in FILE_NAME, read into memory so that the file stays free to be replaced while
    ''' the picture is shown.
    ''' </summary>
    Public Function MY_IMAGE_LOAD(ByVal FILE_NAME As String) As Image
        Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(FILE_NAME)))
    End Function

    ''' <summary>
    ''' Reads the column definitions (SYSTEM_DEF_TABLE_T) afresh, hands the rows of TABLE_NAME back
    ''' in DEF_REC in SEQ_NO order, and shows each column's C_DESC as the tooltip of the form's
    ''' control of the same name, wherever it sits on the form. With SET_DEFAULT the control also
    ''' takes the column's DEFAULT_VAL as its text. Columns with no control of their name are still
    ''' handed back.
    ''' </summary>
    Public Sub FORM_LOAD_DB(ByVal FORM As Form, ByVal TABLE_NAME As String, ByRef DEF_REC() As _AHU_DEF_TABLE_T_RECORD, ByVal TOOL_TIP As ToolTip, ByVal SET_DEFAULT As Boolean)
        Dim CNT As Integer = 0

        SYSTEM_DEF_DESIGN_T_INIT()
        ReDim DEF_REC(-1)
        If SYSTEM_DEF_TABLE_T_REC Is Nothing Then Exit Sub

        For Each DEF As _AHU_DEF_TABLE_T_RECORD In SYSTEM_DEF_TABLE_T_REC
            If UCase(DEF.TABLE_NAME) = UCase(TABLE_NAME) Then
                ReDim Preserve DEF_REC(CNT)
                DEF_REC(CNT) = DEF
                CNT = CNT + 1
                If DEF.C_NAME <> "" Then
                    For Each CTL As Control In FORM.Controls.Find(DEF.C_NAME, True)
                        If DEF.C_DESC <> "" Then TOOL_TIP.SetToolTip(CTL, DEF.C_DESC)
                        If SET_DEFAULT Then CTL.Text = DEF.DEFAULT_VAL
                    Next
                End If
            End If
        Next
    End Sub
End Module
