' Moves data one grid row at a time between the DataGridView and the edit controls, and links each
' row to a .DWG file under App_Path\DOC\DWG. Cell events call DATA_DISP_, which loads the current
' row into the controls, ticks the extra-drawing boxes and shows whether the row's file exists.
' REDISP_GRID writes the controls back into the current row. 도면선택 lets the user pick a .dwg file
' and records it in TB도면 and FILE_CHK, a pair that BT도면열기 and BT신규등록 read and then clear.
' OPEN_FILENAME and SAVE_FILENAME are built the same way, from App_Path, the DOC\DWG folder and
' DWG_NAME().
Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ROW selects the grid row to show; the default -1 means the current row, and with no current
    ''' row the call does nothing.
    ''' </summary>
    Public Sub DATA_DISP_(Optional ByVal ROW As Integer = -1)
        If ROW = -1 AndAlso DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' DB_LOAD is False from here until the last line, so it marks the span in which the
        ' controls are being filled from the grid; an exception in between leaves it False.
        DB_LOAD = False
        ' CurrentRow is Nothing when the grid has no current row; that case returns above.
        If ROW = -1 Then ROW = DataGridView.CurrentRow.Index
        ' Each call passes a control, the grid, a column name and the row to Grid_Data;
        ' REDISP_GRID sends nearly the same control and column pairs to Grid_Set_Data.
        Grid_Data(TB도면번호, DataGridView, "도면번호", ROW)
        Grid_Data(TBREVISION, DataGridView, "REV", ROW)
        Grid_Data(TB주문서번호, DataGridView, "주문서번호", ROW)
        Grid_Data(TB주문일련번호, DataGridView, "주문일련번호", ROW)
        Grid_Data(TB거래처, DataGridView, "거래처", ROW)
        Grid_Data(TB모델, DataGridView, "모델", ROW)
        Grid_Data(TB규격, DataGridView, "규격", ROW)
        Grid_Data(TB풍량, DataGridView, "풍량", ROW)
        Grid_Data(TB정압, DataGridView, "정압", ROW)
        Grid_Data(TB온도, DataGridView, "온도", ROW)
        Grid_Data(TBHP, DataGridView, "HP", ROW)
        Grid_Data(TBP, DataGridView, "p", ROW)
        Grid_Data(TBHZ, DataGridView, "Hz", ROW)
        Grid_Data(TBVOLT, DataGridView, "Volt", ROW)
        Grid_Data(TBRPM, DataGridView, "RPM", ROW)
        Grid_Data(TBF_BEARING, DataGridView, "F_BEARING", ROW)
        Grid_Data(TBM_BEARING, DataGridView, "M_BEARING", ROW)
        Grid_Data(TBEQUIP, DataGridView, "EQUIP_NO", ROW)
        Grid_Data(TBPROJECT, DataGridView, "PROJECT", ROW)
        Grid_Data(TBDRIVER, DataGridView, "DRIVER", ROW)
        Grid_Data(TB댐퍼, DataGridView, "댐퍼", ROW)
        Grid_Data(TB조인트, DataGridView, "조인트", ROW)
        Grid_Data(TB소음기, DataGridView, "소음기", ROW)
        Grid_Data(TB방향, DataGridView, "방향", ROW)
        Grid_Data(TB비고1, DataGridView, "비고1", ROW)
        Grid_Data(TB비고2, DataGridView, "비고2", ROW)
        Grid_Data(TB비고3, DataGridView, "비고3", ROW)
        Grid_Data(TBIVD, DataGridView, "IVD", ROW)
        Grid_Data(TB방진, DataGridView, "방진", ROW)
        Grid_Data(TB케이싱도면, DataGridView, "케이싱도면", ROW)
        Grid_Data(TB날개도면, DataGridView, "날개도면", ROW)
        Grid_Data(TB축도면, DataGridView, "축도면", ROW)
        Grid_Data(TBBOSS도면, DataGridView, "BOSS도면", ROW)
        Grid_Data(TBMOTOR도면, DataGridView, "MOTOR도면", ROW)
        Grid_Data(TBM_BASE도면, DataGridView, "M_BASE도면", ROW)
        Grid_Data(TB기타도면명1, DataGridView, "기타도면1", ROW)
        Grid_Data(TB기타도면명2, DataGridView, "기타도면2", ROW)
        Grid_Data(TB기타도면명3, DataGridView, "기타도면3", ROW)
        Grid_Data(TB기타도면명4, DataGridView, "기타도면4", ROW)
        Grid_Data(TB작성자, DataGridView, "작성자", ROW)
        Grid_Data(TB외장_A, DataGridView, "외장_A", ROW)
        Grid_Data(TB외장_D1, DataGridView, "외장_D1", ROW)
        Grid_Data(TB외장_D2, DataGridView, "외장_D2", ROW)
        Grid_Data(CB_견적자동생성, DataGridView, "견적자동생성", ROW)

        Grid_Data(CB_방진종류, DataGridView, "방진종류", ROW)
        Grid_Data(CB_IP등급, DataGridView, "IP등급", ROW)
        Grid_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", ROW)
        Grid_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", ROW)

        Grid_Data(TB_샤프트두께, DataGridView, "샤프트두께", ROW)
        Grid_Data(TB_샤프트길이, DataGridView, "샤프트길이", ROW)
        Grid_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", ROW)
        Grid_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", ROW)

        Grid_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", ROW)
        Grid_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", ROW)
        Grid_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", ROW)

        ' These checks read the text Grid_Data just placed in the four extra-drawing name boxes,
        ' so they must follow those calls: a non-empty name ticks the matching box, and an empty
        ' one clears it.
        If TB기타도면명1.Text <> "" Then
            TB기타도면1.Checked = True
        Else
            TB기타도면1.Checked = False
        End If

        If TB기타도면명2.Text <> "" Then
            TB기타도면2.Checked = True
        Else
            TB기타도면2.Checked = False
        End If

        If TB기타도면명3.Text <> "" Then
            TB기타도면3.Checked = True
        Else
            TB기타도면3.Checked = False
        End If

        If TB기타도면명4.Text <> "" Then
            TB기타도면4.Checked = True
        Else
            TB기타도면4.Checked = False
        End If
        ' All drawing boxes and name fields are enabled on every row load, whatever their checked
        ' state.
        TB케이싱도면.Enabled = True
        TB날개도면.Enabled = True
        TB축도면.Enabled = True
        TBBOSS도면.Enabled = True
        TBMOTOR도면.Enabled = True
        TBM_BASE도면.Enabled = True
        TB기타도면1.Enabled = True
        TB기타도면2.Enabled = True
        TB기타도면3.Enabled = True
        TB기타도면4.Enabled = True
        TB기타도면명1.Enabled = True
        TB기타도면명2.Enabled = True
        TB기타도면명3.Enabled = True
        TB기타도면명4.Enabled = True

        ' OPEN_FILENAME is left holding this path after the method returns, so it reflects the
        ' last row displayed.
        OPEN_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
        도면유무.Text = TB도면번호.Text & (IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), (IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), "")))) & ".DWG"

        ' The label text comes from TB도면번호 and the revision, not from DWG_NAME(): a Val(REV) of 12
        ' gives '-R12', 3 gives '-R03', and 0 or a non-numeric value gives no suffix, so drawing X
        ' with REV 3 reads 'X-R03.DWG'. Only the existence of OPEN_FILENAME decides the colour:
        ' blue text on yellow when found, yellow text on red plus a prompt to register the drawing
        ' when missing.
        If My.Computer.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
            도면유무.BackColor = Color.Yellow
            도면유무.ForeColor = Color.Blue
            도면유무.Text = 도면유무.Text & " 도면이 있습니다."
        Else
            도면유무.BackColor = Color.Red
            도면유무.ForeColor = Color.Yellow
            도면유무.Text = 도면유무.Text & " 도면이 없습니다. 도면열기로 등록하세요"
        End If
        DB_LOAD = True
    End Sub

    ''' <summary>
    ''' Bound to CellEnter, CellClick and CellContentClick, so one click can reload the same row
    ''' several times; it always uses the grid's current row rather than e.RowIndex.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter, DataGridView.CellClick, DataGridView.CellContentClick
        DATA_DISP_()
    End Sub

    Private Sub BT도면열기_Click(sender As System.Object, e As System.EventArgs) Handles BT도면열기.Click
        ' An empty grid ends the click before any path is built.
        If DataGridView.RowCount < 1 Then Exit Sub
        OPEN_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
        If My.Computer.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
            ' An existing file is handed to the shell, which opens it with the program associated
            ' with its extension.
            Process.Start(OPEN_FILENAME)
        Else
            If MsgBox("도면이 없습니다." & vbCrLf & OPEN_FILENAME & vbCrLf & "기존에 작업하신 도면을 등록하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
            FILE_CHK = False
            도면선택()

            ' 도면선택 never sets FILE_CHK False, so it is cleared above before the dialog opens.
            If FILE_CHK Then
                ' SAVE_FILENAME is built exactly as OPEN_FILENAME was, so the copy lands where the
                ' existence check looked.
                SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
                My.Computer.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
                ' CreateDirectory returns quietly when the folder already exists; the subfolder
                ' name is the first four characters of the drawing number, e.g. 'AB12-0005' gives
                ' 'AB12', or the whole text if it is shorter.
                My.Computer.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
                ' CopyFile does not overwrite by default; the target was just found missing, so
                ' the copy normally proceeds.
                My.Computer.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME)
                ' Clearing TB도면 and FILE_CHK stops BT신규등록 from reusing this file without asking.
                TB도면.Text = ""
                FILE_CHK = False
                MsgBox("정상등록 되었습니다.")
            End If
        End If
    End Sub

    Public Sub 도면선택()
        ' The dialog allows one file and lists only .dwg files, starting in a fixed folder with
        ' '*.dwg' in the name box.
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"
        OpenFileDialog1.InitialDirectory = "W:\AlvavanFan\DOC"
        OpenFileDialog1.FileName = "*.dwg"

        ' Cancel, a path of seven characters or fewer, or a missing file all return without
        ' touching FILE_CHK or TB도면.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Len(OpenFileDialog1.FileName) > 7 Then
                If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists Then
                    ' With no drawing number loaded, 화면정리_FORM runs first and TB도면 is assigned
                    ' only after it.
                    If TB도면번호.Text = "" Then
                        화면정리_FORM()
                    End If

                    TB도면.Text = OpenFileDialog1.FileName
                    ' FILE_CHK = True is the only success signal; both button handlers test it
                    ' after this method returns.
                    FILE_CHK = True
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Picking a file here in advance sets FILE_CHK, so a later BT신규등록 click skips its prompt and
    ''' registers that file.
    ''' </summary>
    Private Sub TB도면선택_Click(sender As System.Object, e As System.EventArgs) Handles TB도면선택.Click
        도면선택()
    End Sub

    Private Sub BT신규등록_Click(sender As System.Object, e As System.EventArgs) Handles BT신규등록.Click
        ' Any runtime error jumps to L0 and skips the clearing below, so TB도면 and FILE_CHK keep
        ' the chosen file and a later click retries with it.
        On Error GoTo L0
        If FILE_CHK = False Then
            If MsgBox("등록할 화일을 선택하시겠습니까?", vbYesNo) = vbYes Then
                도면선택()
                If FILE_CHK = False Then Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' A new registration always starts at revision 0 with a drawing number from GET_도면번호(""),
        ' and both are set before ADD_DWG runs.
        TBREVISION.Text = "0"
        TB도면번호.Text = GET_도면번호("")
        ADD_DWG()

        TB도면.Text = ""
        FILE_CHK = False
' Normal flow also falls through to L0; Err.Number is then 0 and no message appears.
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' NewRow = True returns at once without writing anything; otherwise the grid must have a
    ''' current row, whose index receives the control values.
    ''' </summary>
    Public Sub REDISP_GRID(Optional ByVal NewRow As Boolean = False)
        If NewRow = True Then Exit Sub

        Dim II As Integer = DataGridView.CurrentRow.Index
        ' The control and column pairs follow DATA_DISP_, except 작성자 and 견적자동생성, which that method
        ' reads but which are not written here.
        Grid_Set_Data(TB도면번호, DataGridView, "도면번호", II)
        Grid_Set_Data(TBREVISION, DataGridView, "REV", II)
        Grid_Set_Data(TB주문서번호, DataGridView, "주문서번호", II)
        Grid_Set_Data(TB주문일련번호, DataGridView, "주문일련번호", II)
        Grid_Set_Data(TB거래처, DataGridView, "거래처", II)
        Grid_Set_Data(TB모델, DataGridView, "모델", II)
        Grid_Set_Data(TB규격, DataGridView, "규격", II)
        Grid_Set_Data(TB풍량, DataGridView, "풍량", II)
        Grid_Set_Data(TB정압, DataGridView, "정압", II)
        Grid_Set_Data(TB온도, DataGridView, "온도", II)
        Grid_Set_Data(TBHP, DataGridView, "HP", II)
        Grid_Set_Data(TBP, DataGridView, "p", II)
        Grid_Set_Data(TBHZ, DataGridView, "Hz", II)
        Grid_Set_Data(TBVOLT, DataGridView, "Volt", II)
        Grid_Set_Data(TBRPM, DataGridView, "RPM", II)
        Grid_Set_Data(TBF_BEARING, DataGridView, "F_BEARING", II)
        Grid_Set_Data(TBM_BEARING, DataGridView, "M_BEARING", II)
        Grid_Set_Data(TBEQUIP, DataGridView, "EQUIP_NO", II)
        Grid_Set_Data(TBPROJECT, DataGridView, "PROJECT", II)
        Grid_Set_Data(TBDRIVER, DataGridView, "DRIVER", II)
        Grid_Set_Data(TB댐퍼, DataGridView, "댐퍼", II)
        Grid_Set_Data(TB조인트, DataGridView, "조인트", II)
        Grid_Set_Data(TB소음기, DataGridView, "소음기", II)
        Grid_Set_Data(TBIVD, DataGridView, "IVD", II)
        Grid_Set_Data(TB방진, DataGridView, "방진", II)
        Grid_Set_Data(TB방향, DataGridView, "방향", II)
        Grid_Set_Data(TB비고1, DataGridView, "비고1", II)
        Grid_Set_Data(TB비고2, DataGridView, "비고2", II)
        Grid_Set_Data(TB비고3, DataGridView, "비고3", II)
        Grid_Set_Data(TB케이싱도면, DataGridView, "케이싱도면", II)
        Grid_Set_Data(TB날개도면, DataGridView, "날개도면", II)
        Grid_Set_Data(TB축도면, DataGridView, "축도면", II)
        Grid_Set_Data(TBBOSS도면, DataGridView, "BOSS도면", II)
        Grid_Set_Data(TBMOTOR도면, DataGridView, "MOTOR도면", II)
        Grid_Set_Data(TBM_BASE도면, DataGridView, "M_BASE도면", II)
        Grid_Set_Data(TB기타도면명1, DataGridView, "기타도면1", II)
        Grid_Set_Data(TB기타도면명2, DataGridView, "기타도면2", II)
        Grid_Set_Data(TB기타도면명3, DataGridView, "기타도면3", II)
        Grid_Set_Data(TB기타도면명4, DataGridView, "기타도면4", II)
        Grid_Set_Data(TB외장_A, DataGridView, "외장_A", II)
        Grid_Set_Data(TB외장_D1, DataGridView, "외장_D1", II)
        Grid_Set_Data(TB외장_D2, DataGridView, "외장_D2", II)

        Grid_Set_Data(CB_방진종류, DataGridView, "방진종류", II)
        Grid_Set_Data(CB_IP등급, DataGridView, "IP등급", II)
        Grid_Set_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", II)
        Grid_Set_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", II)

        Grid_Set_Data(TB_샤프트두께, DataGridView, "샤프트두께", II)
        Grid_Set_Data(TB_샤프트길이, DataGridView, "샤프트길이", II)
        Grid_Set_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", II)
        Grid_Set_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", II)

        Grid_Set_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", II)
        Grid_Set_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", II)
        Grid_Set_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", II)
        ' Turning off AllowUserToAddRows removes the grid's blank new-row line after the
        ' write-back.
        DataGridView.AllowUserToAddRows = False
    End Sub

End Class
