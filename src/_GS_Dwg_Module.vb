''' <summary>
''' Drives AutoCAD through late-bound COM: it attaches to or starts AutoCAD, opens template drawings
''' or fresh copies of them, draws lines, polylines and text in model space, edits custom drawing
''' properties and fills a standard drawing's tag texts from the main form record. The open routines
''' set the shared globals AutoCADObject, AcadDocument, AcadDoc_Project, AcadModelSpace and
''' AcadSummaryInfoClass, and the drawing and property routines read them, so an open must come
''' first. Commands and drawing calls are appended to the _AHU_DWG_SCRIPT log as they run. Colours
''' given as System.Drawing.Color are applied by CHANGE_COLOR through a generated script that acts
''' on the last entity created, so it must run right after the entity it colours.
''' MAKE_STD_DWG_DIRECT works through its own AutoCAD handle rather than these globals.
''' </summary>
Module _GS_Dwg_Module
    Public BALLOON_SCALE As Double
    Public DWG_LAST_SCALE As Double
    Public _WONGA_LEN As Double
    Public BALLOON_NO As Integer
    ''' <summary>
    ''' Grows by one entry per ADD_AHU_DWG_SCRIPT call and is reset to Nothing by APPROVAL_DWG_MAKE;
    ''' each entry records a command or drawing call and, on failure, the error text in ERROR_NAME.
    ''' </summary>
    Public _AHU_DWG_SCRIPT() As _AHU_DWG_SCRIPT_
    Private PROPERTY_NAME As String
    Private PROPERTY_VALUE As String
    ''' <summary>
    ''' Set by AUTOCAD_OPEN and AUTOCAD_OPEN_1 to the active document; ACAD_SendCommand, ACAD_Close
    ''' and CHANGE_COLOR fall back to it when no document is passed.
    ''' </summary>
    Public AcadDoc_Project As Object
    Public AcadDoc_Sheet As Object
    Public AcadDoc_BLOCK As Object
    Public AutoCADObject As Object
    Public AcadDocument As Object
    ''' <summary>
    ''' Model space of the document opened last; the drawing routines add their entities here, so
    ''' one of the open functions must run before them.
    ''' </summary>
    Public AcadModelSpace As Object
    ''' <summary>
    ''' SummaryInfo of that same document, read and written by the custom-property routines below.
    ''' </summary>
    Public AcadSummaryInfoClass As Object
    Public NOW_BLOCK As Object
    Public BASE_SCALE As Double = 1
    ''' <summary>
    ''' Both paths point to the same template file under the application's startup folder.
    ''' </summary>
    Public 카다로그_ORG_DWG As String = System.Windows.Forms.Application.StartupPath & "\STD_DWG\APPROVAL.DWG"
    Public 카다로그_WORK_DWG As String = System.Windows.Forms.Application.StartupPath & "\STD_DWG\APPROVAL.DWG"
    ''' <summary>
    ''' One log entry; POINT holds whatever the module-level POINT array refers to at the moment the
    ''' entry is added.
    ''' </summary>
    Public Structure _AHU_DWG_SCRIPT_
        Dim COMMAND As String
        Dim PROPERTY_NAME As String
        Dim PROPERTY_VALUE As String
        Dim POINT() As Double
        Dim BLOCK_NAME As String
        Dim ERROR_NAME As String
        Dim ATTRIBUTE_NAME As String
        Dim ATTRIBUTE_VALUE As String
    End Structure
    ''' <summary>
    ''' Appends one entry to _AHU_DWG_SCRIPT; any error jumps to the end label and is dropped, so
    ''' logging never interrupts the caller.
    ''' </summary>
    Public Sub ADD_AHU_DWG_SCRIPT(ByVal COMMAND As String, Optional ByVal PROPERTY_NAME As String = "", Optional ByVal PROPERTY_VALUE As String = "", Optional ByVal BLOCK_NAME As String = "", Optional ByVal ERROR_NAME As String = "", Optional ByVal ATTRIBUTE_NAME As String = "", Optional ByVal ATTRIBUTE_VALUE As String = "")
        On Error GoTo ERROR_

        Dim i As Integer
        If _AHU_DWG_SCRIPT Is Nothing Then
            ' First call: a single-element array whose index 0 takes the new entry.
            ReDim _AHU_DWG_SCRIPT(0)
        Else
            i = UBound(_AHU_DWG_SCRIPT) + 1
            ' ReDim without Preserve clears the array, so the old entries are copied out to
            ' A_COMMON and back. With three entries (UBound 2) the array is redimensioned to
            ' UBound 3 and the new entry lands at index 3.
            Dim A_COMMON(UBound(_AHU_DWG_SCRIPT)) As _AHU_DWG_SCRIPT_
            For i = 0 To UBound(_AHU_DWG_SCRIPT)
                A_COMMON(i) = _AHU_DWG_SCRIPT(i)
            Next
            ReDim _AHU_DWG_SCRIPT(UBound(A_COMMON) + 1)
            For i = 0 To UBound(A_COMMON)
                _AHU_DWG_SCRIPT(i) = A_COMMON(i)
            Next
        End If

        ' Whichever branch ran, the last slot is the empty one to fill.
        i = UBound(_AHU_DWG_SCRIPT)

        _AHU_DWG_SCRIPT(i).COMMAND = COMMAND
        _AHU_DWG_SCRIPT(i).PROPERTY_NAME = PROPERTY_NAME
        _AHU_DWG_SCRIPT(i).PROPERTY_VALUE = PROPERTY_VALUE
        ' No parameter named POINT exists here, so this stores the module-level POINT array
        ' declared further down, the one DWG_TEXT_WRITE_ last assigned; arrays are reference
        ' types, so the entry shares that array rather than holding a copy.
        _AHU_DWG_SCRIPT(i).POINT = POINT
        _AHU_DWG_SCRIPT(i).BLOCK_NAME = BLOCK_NAME
        _AHU_DWG_SCRIPT(i).ERROR_NAME = ERROR_NAME
        _AHU_DWG_SCRIPT(i).ATTRIBUTE_NAME = ATTRIBUTE_NAME
        _AHU_DWG_SCRIPT(i).ATTRIBUTE_VALUE = ATTRIBUTE_VALUE
ERROR_:
    End Sub
    ''' <summary>
    ''' With ACAD_EXIT True the whole AutoCAD application is quit, or nothing happens if none is
    ''' attached; otherwise only AcadDocument is closed. A failure is logged with its description
    ''' instead of raised.
    ''' </summary>
    Public Sub AUTOCAD_CLOSE(Optional ByVal ACAD_EXIT As Boolean = True)
        On Error GoTo ERR_
        Call ADD_AHU_DWG_SCRIPT("AUTOCAD_CLOSE")
        If ACAD_EXIT = True Then
            If AutoCADObject Is Nothing Then Exit Sub
            AutoCADObject.Quit()
        Else
            AcadDocument.Close()
        End If
        GoTo EXIT_
ERR_:
        Call ADD_AHU_DWG_SCRIPT("AUTOCAD_CLOSE", , , , Err.Description)
EXIT_:
    End Sub
    ''' <summary>
    ''' Attaches to a running AutoCAD or starts one, opens ORG_DWG itself with no copy made, and
    ''' points the module globals at the active document; returns True only when all of that
    ''' completed.
    ''' </summary>
    Public Function AUTOCAD_OPEN_1(ByVal ORG_DWG As String) As Boolean
        Dim i As Integer
        On Error GoTo ERR_OPEN
        AUTOCAD_OPEN_1 = False

        ' GetObject with no path attaches to a running instance; when none is running it raises
        ' error 429 and control jumps to ERR_OPEN.
        AutoCADObject = GetObject(, "AutoCAD.Application")
        AutoCADObject.Visible = True
ERR_OPEN:
        ' Reached both by falling through after a successful attach and by the error jump; a new
        ' instance is created only when nothing is attached or the attach failed with 429.
        If AutoCADObject Is Nothing Or Err.Number = 429 Then
            AutoCADObject = CreateObject("AutoCAD.Application", "")
            AutoCADObject.Visible = True
        End If

        ' If creation failed as well, the function leaves returning False.
        If (Err.Number <> 0) And AutoCADObject Is Nothing Then
            AutoCADObject = Nothing
            Exit Function
        End If

        If AutoCADObject.Documents.Count > 0 Then
            ' A document already open under the same path, compared ignoring case, is closed
            ' without saving and reopened from disk; if none matches, the open happens on the last
            ' pass. With three documents open and none matching, ORG_DWG is opened when i reaches
            ' 2.
            For i = 0 To AutoCADObject.Documents.Count - 1
                Dim ASD = UCase(AutoCADObject.Documents.Item(i).FullName)
                If ASD = UCase(ORG_DWG) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    AcadDoc_BLOCK = AutoCADObject.Documents.Open(ORG_DWG)
                    Exit For
                ElseIf i = AutoCADObject.Documents.Count - 1 Then
                    AutoCADObject.Documents.Open(ORG_DWG)
                End If

            Next i
        Else
            AutoCADObject.Documents.Open(ORG_DWG)
        End If

        ' Relies on the drawing just opened having become the active document.
        AcadDoc_Project = AutoCADObject.ActiveDocument
        AcadDocument = AutoCADObject.ActiveDocument
        AcadModelSpace = AcadDocument.ModelSpace
        AcadSummaryInfoClass = AcadDocument.SummaryInfo

        ' The trailing space in each command string acts as the Enter that ends the command-line
        ' input.
        ACAD_SendCommand("limits off ", AcadDoc_Project)
        ACAD_SendCommand("ucsicon OFF ", AcadDoc_Project)
        AUTOCAD_OPEN_1 = True

    End Function
    ''' <summary>
    ''' Same attach-or-create flow as AUTOCAD_OPEN_1, but works on TARGET_DWG: ORG_DWG is copied
    ''' over it before opening, so the opened drawing starts as a fresh copy of the template.
    ''' </summary>
    Public Function AUTOCAD_OPEN(ByVal ORG_DWG As String, ByVal TARGET_DWG As String) As Boolean
        '>>> 도면이 완전 열리려면 몇초가 걸림.
        '>>> 도면이 완전 열리기전에 다음 스테이트 문을 수행하게 되면
        '>>> 다음문장에서 함수가 종료된다....이런 문제를 없애려면 도면이 완전히 열리면
        '>>> 함수가 종료 되도록 하여야한다....그렇기때문에 AUTOCAD_OPEN에 리턴값이 추가 되었다.
        Dim i As Integer
        Dim aa As Integer
        On Error GoTo ERR_OPEN
        AUTOCAD_OPEN = True

        AUTOCAD_OPEN = False

        AutoCADObject = GetObject(, "AutoCAD.Application")
        AutoCADObject.Visible = True
ERR_OPEN:
        If AutoCADObject Is Nothing Or Err.Number = 429 Then
            AutoCADObject = CreateObject("AutoCAD.Application", "")
            AutoCADObject.Visible = True
        End If

        If (Err.Number <> 0) And AutoCADObject Is Nothing Then
            AutoCADObject = Nothing
            Exit Function
        End If
        ' A target already open is closed without saving, deleted and recopied before reopening,
        ' and the reopened document is kept in AcadDoc_BLOCK. When no open document matches, the
        ' last pass calls AUTOCAD_EXIST_OPEN so the file can be deleted, then copies and opens it.
        If AutoCADObject.Documents.Count > 0 Then
            For i = 0 To AutoCADObject.Documents.Count - 1
                Dim ASD = UCase(AutoCADObject.Documents.Item(i).FullName)
                If ASD = UCase(TARGET_DWG) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    FileIO.FileSystem.DeleteFile(TARGET_DWG)
                    FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)
                    AcadDoc_BLOCK = AutoCADObject.Documents.Open(TARGET_DWG)
                    Exit For
                ElseIf i = AutoCADObject.Documents.Count - 1 Then
                    If FileIO.FileSystem.FileExists(TARGET_DWG) = True Then
                        AUTOCAD_EXIST_OPEN(TARGET_DWG)
                        FileIO.FileSystem.DeleteFile(TARGET_DWG)
                    End If
                    FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)
                    AutoCADObject.Documents.Open(TARGET_DWG)
                End If

            Next i
        Else
            ' No documents open in AutoCAD: the same copy-then-open step without the scan.
            If FileIO.FileSystem.FileExists(TARGET_DWG) = True Then
                AUTOCAD_EXIST_OPEN(TARGET_DWG)
                FileIO.FileSystem.DeleteFile(TARGET_DWG)
            End If
            FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)
            AutoCADObject.Documents.Open(TARGET_DWG)
        End If
        ' All globals below are taken from the active document after the open, as in
        ' AUTOCAD_OPEN_1.
        AcadDoc_Project = AutoCADObject.ActiveDocument
        AcadDocument = AutoCADObject.ActiveDocument
        AcadModelSpace = AcadDocument.ModelSpace
        AcadSummaryInfoClass = AcadDocument.SummaryInfo
        ACAD_SendCommand("limits off ", AcadDoc_Project)
        ACAD_SendCommand("ucsicon OFF ", AcadDoc_Project)
        AUTOCAD_OPEN = True
    End Function
    ''' <summary>
    ''' Closes without saving the open document whose full path equals FILE_NAME ignoring case, so
    ''' callers can delete or overwrite the file afterwards; BLOCK_DWG is not read. Returns False
    ''' only when an error occurs, such as no AutoCAD instance to attach to.
    ''' </summary>
    Public Function AUTOCAD_EXIST_OPEN(ByVal FILE_NAME As String, Optional ByVal BLOCK_DWG As Boolean = False) As Boolean
        On Error GoTo ERR_
        Dim i As Integer
        Dim aa As Integer
        AUTOCAD_EXIST_OPEN = True

        ' Attaches to a running instance only when none is held; this function never starts
        ' AutoCAD.
        If AutoCADObject Is Nothing Then AutoCADObject = GetObject(, "AutoCAD.Application")
        If AutoCADObject.Documents.Count > 0 Then
            For i = 0 To AutoCADObject.Documents.Count - 1
                Dim ASD = UCase(AutoCADObject.Documents.Item(i).FullName)
                If ASD = UCase(FILE_NAME) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    Exit For
                End If
            Next i
        End If
        GoTo EXIT_
ERR_:   AUTOCAD_EXIST_OPEN = False
EXIT_:
    End Function
    ''' <summary>
    ''' Sends a command-line string to the given document or, when none is given, to
    ''' AcadDoc_Project.
    ''' </summary>
    Public Sub ACAD_SendCommand(ByVal COMMAND As String, Optional ByVal _AcadDocument As Object = Nothing)
        On Error GoTo ERR_
        ' The command is logged before sending and again at EXIT_, so a successful call adds two
        ' entries and a failed one three, the middle one carrying the error description.
        Call ADD_AHU_DWG_SCRIPT(COMMAND)
        If _AcadDocument Is Nothing Then
            AcadDoc_Project.SendCommand(COMMAND)
        Else
            _AcadDocument.SendCommand(COMMAND)
        End If
        GoTo EXIT_
ERR_:
        Call ADD_AHU_DWG_SCRIPT(COMMAND, , , , Err.Description)
EXIT_:
        Call ADD_AHU_DWG_SCRIPT(COMMAND)
    End Sub
    ''' <summary>
    ''' Sets Y then X scale on the block reference; Z scale is left unchanged.
    ''' </summary>
    Public Sub ACAD_SCALE(ByVal AcadBlockReference As Object, ByVal XSCALE As Double, ByVal YSCALE As Double)
        AcadBlockReference.YScaleFactor = YSCALE
        AcadBlockReference.XScaleFactor = XSCALE
    End Sub
    ''' <summary>
    ''' Closes without saving; any error, such as no document set, is ignored.
    ''' </summary>
    Public Sub ACAD_Close(ByVal _AcadDocument As Object)
        On Error GoTo ERR_
        If _AcadDocument Is Nothing Then
            AcadDoc_Project.Close(False)
        Else
            _AcadDocument.Close(False)
        End If
ERR_:
    End Sub
    ''' <summary>
    ''' Reads a custom summary property through the ByRef second argument of GetCustomByKey; if the
    ''' key is missing or the call fails, the handler falls through to EXIT_ and "" is returned.
    ''' CustomValue is not read.
    ''' </summary>
    Public Function GetCustomByKey(ByVal CustomByKey As String, ByVal CustomValue As String) As String
        On Error GoTo ERR_
        Dim sCustomValue As String
        sCustomValue = ""
        AcadSummaryInfoClass.GetCustomByKey(CustomByKey, sCustomValue)
        GoTo EXIT_
ERR_:
EXIT_:  GetCustomByKey = sCustomValue
    End Function
    ''' <summary>
    ''' AutoCAD reads Rotation in radians; the value assigned is RAD scaled by 2 times
    ''' Graph_Calulation.PI over 360.
    ''' </summary>
    Public Sub SET_BLOCK_RADIAN(ByVal AcadBlockReference As Object, ByVal RAD As Double)
        Dim RADIAN As Double

        RADIAN = 2 * Graph_Calulation.PI * RAD / 360

        AcadBlockReference.Rotation = RADIAN
    End Sub
    Public Function _BALLOON_BLOCK_YES_NO(ByVal BLOCK_NAME As String, ByRef VALUE() As String) As Boolean
        On Error GoTo ERR_

        _BALLOON_BLOCK_YES_NO = False
ERR_:
    End Function
    ''' <summary>
    ''' Replaces a custom summary property: an empty CustomValue only removes the key; otherwise an
    ''' existing non-empty value is removed before the new one is added.
    ''' </summary>
    Public Sub SetCustomByKey(ByVal CustomByKey As String, ByVal CustomValue As String)
        Dim sCustomValue As String
        On Error GoTo ERR_
        If CustomValue = "" Then
            AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
            ' Jumping to ERR_ skips the read, and the add there is skipped as well because
            ' CustomValue is empty.
            GoTo ERR_
        End If
        sCustomValue = ""
        ' When the key does not exist this call can raise; the handler then lands on ERR_, which
        ' still adds the new value.
        AcadSummaryInfoClass.GetCustomByKey(CustomByKey, sCustomValue)
        If sCustomValue <> "" Then
            AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
        End If
ERR_:
        If CustomValue <> "" Then
            AcadSummaryInfoClass.AddCustomInfo(CustomByKey, CustomValue)
        End If
    End Sub
    ''' <summary>
    ''' Removes the key, ignoring any error such as the key not existing.
    ''' </summary>
    Public Sub DELCustomByKey(ByVal CustomByKey As String)
        On Error GoTo ERR_
        AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
ERR_:
    End Sub

    ''' <summary>
    ''' Makes TARGET_DWG a fresh copy of ORG_DWG, opens it, zooms to extents and saves it twice,
    ''' then closes it; any error is shown in a message box rather than raised.
    ''' </summary>
    Public Sub APPROVAL_DWG_MAKE(ByVal ORG_DWG As String, ByVal TARGET_DWG As String)
        On Error GoTo TRAP_ERR
        Dim ERR_POINT As Integer

        ERR_POINT = 0
        ' A target still open in AutoCAD is closed first so the delete is not refused on an open
        ' file.
        If FileIO.FileSystem.FileExists(TARGET_DWG) = True Then
            AUTOCAD_EXIST_OPEN(TARGET_DWG)
            FileIO.FileSystem.DeleteFile(TARGET_DWG)
        End If
        FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)
        ' AUTOCAD_OPEN repeats the copy itself; on False nothing further runs.
        If AUTOCAD_OPEN(ORG_DWG, TARGET_DWG) = False Then Exit Sub
        ' Clears the command log so it holds only this drawing's commands.
        _AHU_DWG_SCRIPT = Nothing
        Call ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        Call ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        Call ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        Call ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        ' Closing without saving keeps what QSAVE has already written.
        Call ACAD_Close(AcadDoc_Project)
TRAP_ERR:
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "MAKE_APPROVAL_DWG error")
        End If
    End Sub
    '>>> 선을 생성하는 함수로 있어야할 변수들은
    '>>> 생성하는 선의 시작좌표 SPT, 끝좌표 EPT이런 좌표변수로 선언
    Public Function LINE_WRITE(ByVal SPT() As Double, ByVal EPT() As Double)
        On Error GoTo TRAP_ERR
        Dim ERR_POINT As Integer
        Dim NEW_REC(1) As String
        Dim AcadLineObj As Object
        '>>> 스크립트에서 기록하기 위해서 AHU_DWG_SCRIPT 에 값을 넣어주는 것이다.
        '>>> 다른 모도둘에서 참고 할수 있게 기록하기
        NEW_REC(0) = CStr(SPT(0)) & "," & CStr(SPT(1))
        NEW_REC(1) = CStr(EPT(0)) & "," & CStr(EPT(1))
        AcadLineObj = AcadModelSpace.AddLine(SPT, EPT)
        LINE_WRITE = AcadLineObj
TRAP_ERR:
        ' On failure the user sees a message box and the log entry carries the error description;
        ' the function then returns Nothing.
        If Err.Number <> 0 Then
            MY_MSG_BOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "LINE_WRITE error")
            Call ADD_AHU_DWG_SCRIPT("LINE_WRITE", NEW_REC(0), NEW_REC(1), , Err.Description)
            Exit Function
        End If
        Call ADD_AHU_DWG_SCRIPT("LINE_WRITE", NEW_REC(0), NEW_REC(1))

    End Function
    '화면좌표가 아닌 도면좌표로 선을 그리는 부분임
    Public Function DWG_LINE_WRITE(ByVal SPTX As Double, ByVal SPTY As Double, ByVal EPTX As Double, ByVal EPTY As Double, Optional ByVal COLOR As Integer = 7, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True)
        Dim SPT(0 To 2) As Double
        Dim EPT(0 To 2) As Double
        Dim POINT_STRING(0 To 1) As String
        Dim dwgLine
        Dim AcadLineObj As Object
        On Error GoTo err_
        SPT(0) = SPTX
        ' With UP_DOWN True, Y is flipped against MIN_MAX_REC.HEIGHT_T so a Y growing downward
        ' maps to AutoCAD's upward Y; with HEIGHT_T 500, SPTY 100 gives Y 400.
        If UP_DOWN = True Then
            SPT(1) = MIN_MAX_REC.HEIGHT_T - SPTY
        Else
            SPT(1) = SPTY
        End If
        SPT(2) = 0
        EPT(0) = EPTX
        If UP_DOWN = True Then
            EPT(1) = MIN_MAX_REC.HEIGHT_T - EPTY
        Else
            EPT(1) = EPTY
        End If
        EPT(2) = 0
        POINT_STRING(0) = CStr(SPTX) & "," & CStr(SPTY)
        POINT_STRING(1) = CStr(EPTX) & "," & CStr(EPTY)
        AcadLineObj = AcadModelSpace.AddLine(SPT, EPT)
        dwgLine = AcadLineObj
        dwgLine.color = COLOR
        dwgLine.Linetype = LINE_TYPE
        DWG_LINE_WRITE = dwgLine
        Exit Function
err_:

    End Function
    ''' <summary>
    ''' Overload taking a System.Drawing.Color and a thickness; the colour is applied afterwards by
    ''' CHANGE_COLOR, which acts on the last entity created, so nothing may be drawn between AddLine
    ''' and that call.
    ''' </summary>
    Public Function DWG_LINE_WRITE(ByVal SPTX As Double, ByVal SPTY As Double, ByVal EPTX As Double, ByVal EPTY As Double, ByVal COLOR_ As Drawing.Color, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True, Optional ByVal THICKNESS As Double = 0.176)
        Dim SPT(0 To 2) As Double
        Dim EPT(0 To 2) As Double
        Dim POINT_STRING(0 To 1) As String
        Dim dwgLine
        Dim AcadLineObj As Object
        On Error GoTo err_
        SPT(0) = SPTX
        If UP_DOWN = True Then
            SPT(1) = MIN_MAX_REC.HEIGHT_T - SPTY
        Else
            SPT(1) = SPTY
        End If
        SPT(2) = 0
        EPT(0) = EPTX
        If UP_DOWN = True Then
            EPT(1) = MIN_MAX_REC.HEIGHT_T - EPTY
        Else
            EPT(1) = EPTY
        End If
        EPT(2) = 0
        POINT_STRING(0) = CStr(SPTX) & "," & CStr(SPTY)
        POINT_STRING(1) = CStr(EPTX) & "," & CStr(EPTY)
        AcadLineObj = AcadModelSpace.AddLine(SPT, EPT)
        dwgLine = AcadLineObj
        dwgLine.Linetype = LINE_TYPE
        DWG_LINE_WRITE = dwgLine
        ' Thickness is set after the return value is assigned, but both refer to the same entity,
        ' so the caller still sees it.
        dwgLine.Thickness = THICKNESS
        CHANGE_COLOR(COLOR_)
err_:

    End Function
    Public Sub DWG_P_LINE_WRITE(ByVal pt() As System.Drawing.PointF, ByVal COLOR_ As System.Drawing.Color, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True)
        On Error GoTo err_
        Dim COLOR As Integer
        Dim I As Integer
        Dim PLINE

        Dim dbPoints(0 To ((pt.GetUpperBound(0) + 1) * 3) - 1) As Double
        ' COLOR is only computed here; the colour actually applied comes from CHANGE_COLOR below.
        COLOR = GET_DWG_COLOR(COLOR_)
        For I = 0 To pt.GetUpperBound(0)
            dbPoints((I * 3)) = pt(I).X
            If UP_DOWN = True Then
                dbPoints((I * 3) + 1) = MIN_MAX_REC.HEIGHT_T - pt(I).Y
            Else
                dbPoints((I * 3) + 1) = pt(I).Y
            End If
            dbPoints((I * 3) + 2) = 0
        Next
        PLINE = AcadModelSpace.AddPolyline(dbPoints)
        ' Lets pending window messages run before the colour script is sent.
        System.Windows.Forms.Application.DoEvents()
        CHANGE_COLOR(COLOR_)
err_:
    End Sub
    ''' <summary>
    ''' Maps three named colours to AutoCAD indexes 5, 1 and 6 and all others to -1. Color equality
    ''' also compares how a colour was created, so Color.FromArgb(255, 0, 0) is not equal to
    ''' Color.Red and yields -1.
    ''' </summary>
    Function GET_DWG_COLOR(ByVal COLOR_ As System.Drawing.Color) As Integer

        If COLOR_ = System.Drawing.Color.Blue Then
            GET_DWG_COLOR = 5
        ElseIf COLOR_ = System.Drawing.Color.Red Then
            GET_DWG_COLOR = 1
        ElseIf COLOR_ = System.Drawing.Color.Magenta Then
            GET_DWG_COLOR = 6
        Else
            GET_DWG_COLOR = -1
        End If
    End Function
    ''' <summary>
    ''' Scratch point shared between DWG_TEXT_WRITE_ and the log entries made by ADD_AHU_DWG_SCRIPT.
    ''' </summary>
    Private POINT(0 To 2) As Double
    ''' <summary>
    ''' Adds single-line text to model space and returns it, or Nothing when TEXT is empty or an
    ''' error occurs.
    ''' </summary>
    Public Function DWG_TEXT_WRITE_(ByVal TEXT As String, ByVal PT() As Double, Optional ByVal TEXT_HEIGHT As Double = 2, Optional ByVal CENTER_ALIGN As Boolean = True, Optional ByVal STYLENAME As String = "", Optional ByVal Height As Double = 1.6589, Optional ByVal UP_DOWN As Boolean = True)
        Dim NewTextEntity As Object
        Dim oTextEntity
        On Error GoTo err_
        ' POINT now refers to the caller's array, so the flipped Y written next also lands in
        ' PT(1), which AddText then uses. With HEIGHT_T 500, PT(1) 100 and Height 15, the text is
        ' placed at Y 385.
        POINT = PT
        If UP_DOWN = True Then
            POINT(1) = MIN_MAX_REC.HEIGHT_T - PT(1) - Height
        End If

        ' Empty text jumps past creation, so no entity is made and the function returns Nothing.
        If TEXT = "" Then GoTo err_

        NewTextEntity = AcadModelSpace.AddText(TEXT, PT, TEXT_HEIGHT)

        oTextEntity = NewTextEntity

        If STYLENAME <> "" Then oTextEntity.StyleName = STYLENAME

        ' With middle alignment AutoCAD positions text by TextAlignmentPoint, so it is set to the
        ' same point after the alignment; baseline alignment keeps the insertion point from
        ' AddText.
        If CENTER_ALIGN = True Then
            oTextEntity.Alignment = 1 'acAlignmentMiddle
            oTextEntity.TextAlignmentPoint = PT
        Else
            oTextEntity.Alignment = 0 ' acAlignmentBaseline
        End If
        DWG_TEXT_WRITE_ = oTextEntity
        ' Height set last replaces the TEXT_HEIGHT passed to AddText, so the final size is Height.
        oTextEntity.Height = Height
err_:
    End Function
    ''' <summary>
    ''' Recolours the most recently created entity by writing a CHANGE script and running it: index
    ''' colours are written as numbers, others as true colour "R,G,B". Pure white and pure black
    ''' both become index 7.
    ''' </summary>
    Public Sub CHANGE_COLOR(ByVal COLOR_ As System.Drawing.Color)
        Dim COLOR As Integer
        Dim DWG_COLOR As Boolean
        Dim NEW_LINE_SCR As String
        Dim RIGHT As String
        Dim LINEFILE As System.IO.FileInfo
        Dim FileWrite As System.IO.StreamWriter
        COLOR = GET_DWG_COLOR(COLOR_)
        ' Color.Red gives index 1 and is written as 1; Color.FromArgb(0, 128, 0) gives -1, so the
        ' script switches to true colour and writes 0,128,0.
        If (COLOR_.R = 255 And COLOR_.G = 255 And COLOR_.B = 255) Or (COLOR_.R = 0 And COLOR_.G = 0 And COLOR_.B = 0) Or UCase(COLOR_.Name) = "BLACK" Then
            COLOR = 7
        End If
        NEW_LINE_SCR = App_Path & "\DOC\카다로그\CHANGE.SCR"
        LINEFILE = New System.IO.FileInfo(NEW_LINE_SCR)
        FileWrite = New System.IO.StreamWriter(NEW_LINE_SCR, False)
        ' The lines answer CHANGE's prompts in order: L picks the last entity, the blank line ends
        ' selection, P chooses properties, C colour, then the value, and the final blank line
        ' leaves the command.
        FileWrite.WriteLine("CHANGE")
        FileWrite.WriteLine("L")
        FileWrite.WriteLine("")
        FileWrite.WriteLine("P")
        FileWrite.WriteLine("C")
        If COLOR < 0 Then
            FileWrite.WriteLine("T")
            If COLOR_ = Drawing.Color.Black Then
                COLOR_ = Drawing.Color.White
            End If
            If COLOR_.R = 0 And COLOR_.G = 0 And COLOR_.B = 0 Then
                COLOR_ = Drawing.Color.White
            End If
            RIGHT = CStr(COLOR_.R) & "," & CStr(COLOR_.G) & "," & CStr(COLOR_.B)
            FileWrite.WriteLine(RIGHT)
        Else
            FileWrite.WriteLine(COLOR)
        End If
        FileWrite.WriteLine("")
        FileWrite.Close()

        ' FILEDIA 0 makes SCRIPT take its file name from the command line instead of a dialog, and
        ' it is set back to 1 afterwards. The script file is overwritten on every call.
        Call ACAD_SendCommand("FILEDIA 0 ", AcadDoc_Project)
        Call ACAD_SendCommand("SCRIPT " & NEW_LINE_SCR & vbCrLf, AcadDoc_Project)
        Call ACAD_SendCommand("FILEDIA 1 ", AcadDoc_Project)
    End Sub
    ''' <summary>
    ''' Writes text at PTX, PTY through DWG_TEXT_WRITE_ and then recolours it; returns Nothing if
    ''' the text was not created.
    ''' </summary>
    Public Function DWG_TEXT_WRITE(ByVal COLOR_ As System.Drawing.Color, ByVal TEXT As String, ByVal PTX As Double, ByVal PTY As Double, Optional ByVal TEXT_HEIGHT As Double = 2, Optional ByVal CENTER_ALIGN As Boolean = True, Optional ByVal STYLENAME As String = "", Optional ByVal Height As Double = 10, Optional ByVal UP_DOWN As Boolean = True)
        Dim COLOR As Integer
        Dim oText
        Dim POINT(0 To 2) As Double
        COLOR = GET_DWG_COLOR(COLOR_)
        On Error GoTo err_
        POINT(0) = PTX
        POINT(1) = PTY
        POINT(2) = 0
        ' Height is set to 15 regardless of the argument, so text from this function ends up 15
        ' high once DWG_TEXT_WRITE_ applies it.
        Height = 15
        oText = DWG_TEXT_WRITE_(TEXT, POINT, TEXT_HEIGHT, CENTER_ALIGN, STYLENAME, Height, UP_DOWN)
        ' Skipping CHANGE_COLOR when nothing was drawn keeps the script from recolouring whatever
        ' entity came before.
        If oText Is Nothing Then GoTo err_
        CHANGE_COLOR(COLOR_)

        DWG_TEXT_WRITE = oText
err_:
    End Function

    ''' <summary>
    ''' Produces a filled-in standard drawing: obtains the template, opens it in AutoCAD, replaces
    ''' tag texts with values from the main form record, saves, and returns text: a message for
    ''' known failures, the error number for trapped errors, or a completion message.
    ''' </summary>
    Public Function MAKE_STD_DWG_DIRECT(Optional ByVal FILE_NAME As String = "") As String
        On Error GoTo ERR_
        Dim ERR_POINT As Integer
        Dim TEXTOBJ As Object
        Dim PLINEOBJ As Object
        Dim i As Integer
        Dim RET As String
        Dim NEW_REC(0 To 0) As String
        Dim NOW_TIME As String
        Dim _AcadApp As Object
        Dim 도면명 As String
        Dim a As String
        Dim bak_file As String
        Dim STD_DFG_FILE_NAME As String
        Dim DWG_LAYER As String
        Dim COUNTTEXTNAME As String
        Dim A_Layer() As String
        Dim Check_CustomText As String
        Dim ACADDOC As Object
        Dim MODELSPACE As Object
        Dim NEW_DATA(0 To STD_DWG_CHANGE_TEXT.Length - 1) As String
        Dim down_data As String
        Dim Count As Integer
        Dim FTPSERVER As FTPclient
        Dim FTP_FILE_NAME As String
        Dim iCount As Integer
        ERR_POINT = 0
        MAKE_STD_DWG_DIRECT = ""
        NOW_TIME = Now.ToString("yyyyMMddHHmm")
        도면명 = Mod_Fan_Define_Rec_Var.App_Path_WORK_AUTO_DWG & "\AUTO_DWG\" & Now.ToString("yyyyMMdd") & "\" & NOW_TIME & "_" & Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.STD_DWG_NAME & ".DWG"
        If FILE_NAME <> "" Then
            도면명 = FILE_NAME
        End If
        ' This .BAK beside the drawing is deleted at the end; Replace is case-sensitive, so only
        ' an upper-case .DWG extension is changed.
        bak_file = 도면명.Replace(".DWG", ".BAK")
        If FileIO.FileSystem.GetFileInfo(도면명).Exists = True Then FileIO.FileSystem.DeleteFile(도면명)


        STD_DFG_FILE_NAME = _MAIN_FORM_TABLE_T_REC.STD_DWG_FULL_NAME

        ' Depending on USER_REC.USER_GUBUN the template is either downloaded over FTP to the
        ' target path or copied from the local STD_DWG_FULL_NAME; a missing or failed download
        ' returns a message before AutoCAD is touched.
        If Not USER_REC.USER_GUBUN = _사용자구분.태일 Then
            FTP_FILE_NAME = _FAN__Record_Define.UPLOAD_FTP & Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.STD_DWG_NAME & ".ZIP"
            FTPSERVER = New FTPclient(_FAN__Record_Define.FTPSITE, _FAN__Record_Define.FTP_USER, _FAN__Record_Define.FTP_PW)
            If FTPSERVER.FtpFileExists(FTP_FILE_NAME) Then
                If FTPSERVER.Download(FTP_FILE_NAME, 도면명, False) = False Then
                    a = "태일송풍기 서버에서 도면을 다운 받을수 없습니다."
                    MAKE_STD_DWG_DIRECT = a
                    Exit Function
                End If
            Else
                a = "태일송풍기 서버에 표준도면이 없습니다."
                MAKE_STD_DWG_DIRECT = a
                Exit Function
            End If
        Else
            FileIO.FileSystem.CopyFile(STD_DFG_FILE_NAME, 도면명, True)
        End If


        ' Errors are ignored while attaching or starting AutoCAD so the Nothing checks below
        ' decide; the normal handler returns after the first open.
        On Error Resume Next
        _AcadApp = GetObject(, "AutoCAD.Application")
        If _AcadApp Is Nothing Then
            _AcadApp = CreateObject("AutoCAD.Application", "")
        End If
        If _AcadApp Is Nothing Then
            a = "AUTOCAD 실행에 실패하였습니다."
            MAKE_STD_DWG_DIRECT = a
            Exit Function
        End If
        _AcadApp.Visible = True
        _AcadApp.Documents.Open(도면명)
        On Error GoTo ERR_
        ' If the active document is not the expected drawing, the open is retried; FullName is
        ' compared as an exact string. The loop gives up once iCount reaches 11 and returns a
        ' failure message.
        If _AcadApp.ActiveDocument.FullName <> 도면명 Or _AcadApp.ActiveDocument.FullName = "" Then
            iCount = 0
            Do
                _AcadApp.Documents.Open(도면명)
                iCount = iCount + 1
                If _AcadApp.ActiveDocument.FullName = 도면명 Then Exit Do
                If iCount > 10 Then
                    a = "도면작성에 실패하였습니다."
                    MAKE_STD_DWG_DIRECT = a
                    Exit Function
                End If
            Loop
        End If

        ACADDOC = _AcadApp.ActiveDocument
        MODELSPACE = ACADDOC.ModelSpace
        ' NEW_DATA(i) is the replacement for tag STD_DWG_CHANGE_TEXT(i); tags with no branch, MG
        ' and ML stay empty, so their text is blanked.
        For i = 0 To STD_DWG_CHANGE_TEXT.GetUpperBound(0)
            NEW_DATA(i) = ""
            If STD_DWG_CHANGE_TEXT(i) = "B" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.STD_DWG_NAME
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SB" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_INPUT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SF" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_CMM_UNIT
                ' The cubic-metre symbol in the unit text is rewritten as M3.
                If NEW_DATA(i).Contains("㎥") Then
                    NEW_DATA(i) = NEW_DATA(i).Replace("㎥", "M3")
                End If
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SC" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_INPUT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SD" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_IN_INPUT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SG" Or STD_DWG_CHANGE_TEXT(i) = "SH" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_AIR_PRESS_UNIT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SE" Then
                NEW_DATA(i) = SearchData(SelectedModelIndex).회전수
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SI" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.DESIGN_OPER_TEMP
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SJ" Then
                NEW_DATA(i) = "AIR"
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SK" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_FAN
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SL" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_DRIVER
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SM" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.LOADING_WEIGHT_TOTAL
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SN" Then
                NEW_DATA(i) = Now.ToString("yyyyMMdd")
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SO" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.PRJ_EQUIP_NO
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SP" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.PRJ_CUSTOMER
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SQ" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.PRJ_PER_APPROVAL
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SR" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.PRJ_PER_CHECKED
            ElseIf STD_DWG_CHANGE_TEXT(i) = "SS" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.PRJ_PER_CREATION
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MA" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_CASING
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MB" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_IMPELLER
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MC" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_SHAFT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MD" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_BOSS
            ElseIf STD_DWG_CHANGE_TEXT(i) = "ME" Then
                NEW_DATA(i) = "SS400"
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MF" Then
                NEW_DATA(i) = "-"
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MG" Then
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MH" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_JOINT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MI" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_JOINT
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MJ" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_DAMPER
            ElseIf STD_DWG_CHANGE_TEXT(i) = "MK" Then
                NEW_DATA(i) = Mod_Fan_Define_Rec_Var._MAIN_FORM_TABLE_T_REC.MATERIAL_ISOLATOR_BASE
            ElseIf STD_DWG_CHANGE_TEXT(i) = "ML" Then
            End If
        Next

        ' Walks model space backwards, touching only AcDbText entities on layer 내용변경; other layers
        ' jump to 계속. A text whose upper-cased content equals a tag takes that tag's value, so
        ' text "sb" matches SB and becomes DESIGN_OPER_AIR_CMM_INPUT.
        For i = MODELSPACE.Count - 1 To 0 Step -1
            DWG_LAYER = UCase(MODELSPACE.Item(i).Layer)
            If DWG_LAYER = "내용변경" Then
                COUNTTEXTNAME = MODELSPACE.Item(i).EntityName
            Else
                GoTo 계속
            End If
            Check_CustomText = UCase(MODELSPACE.Item(i).EntityName)

            If Check_CustomText = "ACDBTEXT" Then
                down_data = UCase(MODELSPACE.Item(i).TextString)
                For Count = 0 To STD_DWG_CHANGE_TEXT.GetUpperBound(0)
                    If STD_DWG_CHANGE_TEXT(Count) = down_data Then
                        MODELSPACE.Item(i).TextString = NEW_DATA(Count)
                        Exit For
                    End If
                Next
            End If
계속:
        Next


        ' After this save, Saved is checked and the save repeated until AutoCAD reports it saved
        ' or iCount passes 10; a final Save follows either way.
        ACADDOC.Save()

        '재대로 저장 되었는지 확인하기 위해서 아래와 같이 하였다...SAVED 속성으로 확인하여 10번 저장을 반복해야함.
        '매번 저장하려면 5초 이상이 소요됨.

        _AcadApp.Update()

        _AcadApp.Visible = True
        If _AcadApp.ActiveDocument.Saved = False Then
            iCount = 0
            Do
                _AcadApp.ActiveDocument.Save()
                _AcadApp.Update()
                _AcadApp.Visible = True
                iCount = iCount + 1
                If _AcadApp.ActiveDocument.Saved = True Then Exit Do
                If iCount > 10 Then
                    Exit Do
                End If
            Loop
        End If
        _AcadApp.ActiveDocument.Save()
        ' The document is closed only when AUTODWG is set; otherwise it stays open in AutoCAD.
        If AUTODWG = True Then
            _AcadApp.ActiveDocument.Close()
        End If
        If FileIO.FileSystem.FileExists(bak_file) Then FileIO.FileSystem.DeleteFile(bak_file)
ERR_:
        ' Any trapped error ends AutoCAD by killing the ACAD.EXE process and returns the error
        ' number as text.
        If Err.Number <> 0 Then
            a = CStr(Err.Number)
            Err.Clear()
            Kill_Process("ACAD.EXE")
            _AcadApp = Nothing
            MAKE_STD_DWG_DIRECT = a
            Exit Function
        End If
        a = "표준을 사용한 도면작성을 완료하였습니다."
        MAKE_STD_DWG_DIRECT = a
    End Function
End Module
