' Edits drawing work records. An UPDATE is built from the form's controls and applied to the row
' matching the drawing number and revision, and the chosen main drawing file is then copied under
' App_Path\DOC\DWG. Part-drawing checkboxes ask for a .dwg file and copy it under a name built
' from DWG_NAME_1 and 부품도면명, and the matching buttons open that copy; a checkbox Tag and its
' button Tag carry the same index into 부품도면 and 부품도면명. The other members reset the form, delete
' the last record in sort order, fill the model and bearing lists and 송풍기_종류, and pick a direction
' through a dialog. SQL, SAVE_FILENAME, OPEN_FILENAME, 부품도면 and DB_LOAD are shared fields that
' these members read and overwrite.
Imports System.Data.OleDb

Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        ' Any failure jumps to L0 and shows the error number and text. On success the code also
        ' falls through L0, but Err.Number is 0 there, so no message appears.
        On Error GoTo L0

        SQL = "UPDATE " & TABLE_DWG_WORK_T & " SET "
        ' Each text value has its single quotes doubled, so a'b is written as a''b inside the
        ' quoted literal.
        SQL &= " [도면번호] = '" & Me.TB도면번호.Text.Replace("'", "''") & "',  "
        SQL &= " [주문서번호] = '" & Me.TB주문서번호.Text.Replace("'", "''") & "',  "
        SQL &= " [주문일련번호] = '" & Me.TB주문일련번호.Text.Replace("'", "''") & "',  "
        SQL &= " [거래처] = '" & Me.TB거래처.Text.Replace("'", "''") & "',  "
        SQL &= " [모델] = '" & Me.TB모델.Text.Replace("'", "''") & "',  "
        SQL &= " [규격] = '" & Me.TB규격.Text.Replace("'", "''") & "',  "
        SQL &= " [풍량] = '" & Me.TB풍량.Text.Replace("'", "''") & "',  "
        SQL &= " [정압] = '" & Me.TB정압.Text.Replace("'", "''") & "',  "
        SQL &= " [온도] = '" & Me.TB온도.Text.Replace("'", "''") & "',  "
        SQL &= " [HP] = '" & Me.TBHP.Text.Replace("'", "''") & "',  "
        SQL &= " [p] = '" & Me.TBP.Text.Replace("'", "''") & "',  "
        SQL &= " [Hz] = '" & Me.TBHZ.Text.Replace("'", "''") & "',  "
        SQL &= " [Volt] = '" & Me.TBVOLT.Text.Replace("'", "''") & "',  "
        SQL &= " [RPM] = '" & Me.TBRPM.Text.Replace("'", "''") & "',  "
        SQL &= " [F_BEARING] = '" & Me.TBF_BEARING.Text.Replace("'", "''") & "',  "
        SQL &= " [M_BEARING] = '" & Me.TBM_BEARING.Text.Replace("'", "''") & "',  "
        SQL &= " [EQUIP_NO] = '" & Me.TBEQUIP.Text.Replace("'", "''") & "',  "
        SQL &= " [PROJECT] = '" & Me.TBPROJECT.Text.Replace("'", "''") & "',  "
        SQL &= " [DRIVER] = '" & Me.TBDRIVER.Text.Replace("'", "''") & "',  "
        SQL &= " [댐퍼] = '" & Me.TB댐퍼.Text.Replace("'", "''") & "',  "
        SQL &= " [조인트] = '" & Me.TB조인트.Text.Replace("'", "''") & "',  "
        SQL &= " [소음기] = '" & Me.TB소음기.Text.Replace("'", "''") & "',  "
        ' Checkbox states are written as unquoted 1 or 0 numeric literals, not as quoted text.
        SQL &= " [방진] = " & IIf(Me.TB방진.Checked, 1, 0) & ",  "
        SQL &= " [IVD] = " & IIf(Me.TBIVD.Checked, 1, 0) & ",  "
        SQL &= " [비고1] = '" & Me.TB비고1.Text.Replace("'", "''") & "',  "
        SQL &= " [비고2] = '" & Me.TB비고2.Text.Replace("'", "''") & "',  "
        SQL &= " [비고3] = '" & Me.TB비고3.Text.Replace("'", "''") & "',  "
        SQL &= " [케이싱도면] = " & IIf(Me.TB케이싱도면.Checked, 1, 0) & ",  "
        SQL &= " [날개도면] = " & IIf(Me.TB날개도면.Checked, 1, 0) & ",  "
        SQL &= " [축도면] = " & IIf(Me.TB축도면.Checked, 1, 0) & ",  "
        SQL &= " [BOSS도면] = " & IIf(Me.TBBOSS도면.Checked, 1, 0) & ",  "
        SQL &= " [MOTOR도면] = " & IIf(Me.TBMOTOR도면.Checked, 1, 0) & ",  "
        SQL &= " [M_BASE도면] = " & IIf(Me.TBM_BASE도면.Checked, 1, 0) & ",  "
        SQL &= " [기타도면1] = '" & Me.TB기타도면명1.Text.Replace("'", "''") & "',  "
        SQL &= " [기타도면2] = '" & Me.TB기타도면명2.Text.Replace("'", "''") & "',  "
        SQL &= " [기타도면3] = '" & Me.TB기타도면명3.Text.Replace("'", "''") & "',  "
        SQL &= " [기타도면4] = '" & Me.TB기타도면명4.Text.Replace("'", "''") & "',  "
        SQL &= " [외장_A] = '" & Me.TB외장_A.Text.Replace("'", "''") & "',  "
        SQL &= " [외장_D1] = '" & Me.TB외장_D1.Text.Replace("'", "''") & "',  "
        SQL &= " [외장_D2] = '" & Me.TB외장_D2.Text.Replace("'", "''") & "',  "
        SQL &= " [방진종류] = '" & Me.CB_방진종류.Text.Replace("'", "''") & "',  "
        SQL &= " [IP등급] = '" & Me.CB_IP등급.Text.Replace("'", "''") & "',  "
        SQL &= " [케이싱보온유무] = " & IIf(Me.CB_케이싱보온유무.Checked, 1, 0) & ",  "
        SQL &= " [냉각날개유무] = " & IIf(Me.CB_냉각날개유무.Checked, 1, 0) & ",  "
        SQL &= " [샤프트두께] = '" & Me.TB_샤프트두께.Text.Replace("'", "''") & "',  "
        SQL &= " [샤프트길이] = '" & Me.TB_샤프트길이.Text.Replace("'", "''") & "',  "
        SQL &= " [FAN풀리형식] = '" & Me.TB_FAN풀리형식.Text.Replace("'", "''") & "',  "
        SQL &= " [FAN풀리외경] = '" & Me.TB_FAN풀리외경.Text.Replace("'", "''") & "',  "
        SQL &= " [MOTOR풀리형식] = '" & Me.TB_MOTOR풀리형식.Text.Replace("'", "''") & "',  "
        SQL &= " [MOTOR풀리외경] = '" & Me.TB_MOTOR풀리외경.Text.Replace("'", "''") & "',  "
        SQL &= " [MOTOR_DIR] = '" & Me.TB_MOTOR_DIR.Text.Replace("'", "''") & "',  "
        SQL &= " [방향] = '" & Me.TB방향.Text.Replace("'", "''") & "',  "
        ' OleDb binds ? placeholders by position and ignores parameter names. The first parameter
        ' added fills this SET and the second fills the WHERE. Both hold the same value, so the
        ' revision is left unchanged.
        SQL &= " [REVISION] = ?,  "

        ' The author column gets the machine's host name, not a user name.
        SQL &= " [작성자] = '" & System.Net.Dns.GetHostName() & "', "
        ' Builds a six-digit yymmdd stamp with each part zero-padded, for example month 3 becomes
        ' 03.
        SQL &= " [작성일] = '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "' "

        ' The key comes from the current text box value, which is the same value written into the
        ' SET. An edited drawing number therefore matches a row only if a record with that number
        ' and revision already exists.
        SQL &= " WHERE  [도면번호] = '" & Me.TB도면번호.Text.Replace("'", "''") & "'" &
        " AND [REVISION] = ?"

        ' Parsing with the invariant culture reads 1.5 the same way in every locale. Empty or
        ' non-numeric text throws and jumps to L0 before any update runs.
        Dim revision As Decimal = Decimal.Parse(Me.TBREVISION.Text, System.Globalization.CultureInfo.InvariantCulture)
        Dim cmd As New OleDb.OleDbCommand(SQL, DataBase_Control.SQL_CON())
        cmd.Parameters.AddWithValue("@REVISION_SET", revision)
        cmd.Parameters.AddWithValue("@REVISION_WHERE", revision)
        ' ExecuteNonQuery returns the number of affected rows. Zero means no record has this
        ' number and revision, so nothing is saved and the file copy is skipped.
        If cmd.ExecuteNonQuery() = 0 Then
            MsgBox("수정할 도면이 없습니다.")
            Exit Sub
        End If
        ' The main drawing is copied only when a source path has been chosen.
        If Me.TB도면.Text <> "" Then
            SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
            ' The new file is copied beside the old one first, so the old file is deleted
            ' only once that copy has succeeded.
            If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
                ' Passing True for overwrite lets a leftover .tmp file from an earlier run be
                ' replaced.
                FileIO.FileSystem.CopyFile(Me.TB도면.Text, SAVE_FILENAME & ".tmp", True)
                FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
                ' The move gives the new copy the final name after the old file is gone.
                FileIO.FileSystem.MoveFile(SAVE_FILENAME & ".tmp", SAVE_FILENAME)
            Else
                ' CreateDirectory does nothing when a folder already exists. The subfolder is
                ' named from the first four characters of the drawing number, so ABCD-001 gives
                ' ABCD, and Mid returns the whole text when it is shorter.
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(Me.TB도면번호.Text, 1, 4))
                ' No overwrite flag is needed because this branch runs only when the target file
                ' does not exist.
                FileIO.FileSystem.CopyFile(Me.TB도면.Text, SAVE_FILENAME)
            End If
        End If
        MsgBox("정상등록 되었습니다.")
        ' Reached only when the update and any file copy succeeded.
        Call REDISP_GRID(False)
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' This handles Click, which fires after the box has toggled, so Checked already holds the new
    ''' state. The checkbox Tag must be integer text; it indexes both 부품도면 and 부품도면명.
    ''' </summary>
    Private Sub TB도면_CheckedChanged(sender As Object, e As EventArgs) Handles TB케이싱도면.Click, _
    TB날개도면.Click, TB축도면.Click, TBBOSS도면.Click, TBMOTOR도면.Click, _
    TBM_BASE도면.Click, TB기타도면1.Click, TB기타도면2.Click, TB기타도면3.Click, TB기타도면4.Click

        Dim chk As CheckBox
        Dim index As Integer
        chk = sender
        index = CInt(chk.Tag)
        ' Unchecking the box, or having no drawing number, clears the stored source path. Any file
        ' already copied into DOC\DWG stays on disk.
        If chk.Checked = False Or Me.TB도면번호.Text = "" Then
            ' Setting Checked in code does not raise Click, so this reset does not re-enter the
            ' handler.
            chk.Checked = False
            부품도면(index) = ""
            Exit Sub
        End If
        ' When DB_LOAD is False the box stays checked and no file dialog is shown.
        If DB_LOAD = False Then
            Exit Sub
        End If
        Me.OpenFileDialog1.Multiselect = False
        Me.OpenFileDialog1.DefaultExt = "*.dwg"
        Me.OpenFileDialog1.Filter = "*.dwg|*.dwg"
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If FileIO.FileSystem.GetFileInfo(Me.OpenFileDialog1.FileName).Exists = True Then
                부품도면(index) = Me.OpenFileDialog1.FileName
                ' Builds the same path that the open buttons rebuild, from DWG_NAME_1, an
                ' underscore, the part name and .DWG.
                SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(index) & ".DWG"
                ' An existing copy is deleted first, because the copy below does not overwrite.
                ' The folders are created only when no copy exists yet.
                If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
                    FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
                Else
                    FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
                    FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(Me.TB도면번호.Text, 1, 4))
                End If
                FileIO.FileSystem.CopyFile(부품도면(index), SAVE_FILENAME)
            Else
                부품도면(index) = ""
                ' A chosen path that no longer exists leaves the slot empty and the box unchecked.
                chk.Checked = False
            End If
        Else
            부품도면(index) = ""
            ' Cancelling the dialog unchecks the box, so a checked box always has a source path
            ' recorded.
            chk.Checked = False
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click, _
    Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, _
    Button10.Click, Button11.Click, Button12.Click

        Dim btn As Button
        Dim index As Integer
        Dim chkBox As CheckBox
        btn = sender
        ' The button Tag, from 1 to 10, picks the matching checkbox and is also the index into
        ' 부품도면명.
        index = btn.Tag
        ' Defaulting to the first checkbox means a Tag outside 1 to 10 falls back to that
        ' checkbox, while the part name is still read at the raw Tag index.
        chkBox = Me.TB케이싱도면
        Select Case index
            Case 1
                chkBox = Me.TB케이싱도면
            Case 2
                chkBox = Me.TB날개도면
            Case 3
                chkBox = Me.TB축도면
            Case 4
                chkBox = Me.TBBOSS도면
            Case 5
                chkBox = Me.TBMOTOR도면
            Case 6
                chkBox = Me.TBM_BASE도면
            Case 7
                chkBox = Me.TB기타도면1
            Case 8
                chkBox = Me.TB기타도면2
            Case 9
                chkBox = Me.TB기타도면3
            Case 10
                chkBox = Me.TB기타도면4
        End Select
        If chkBox.Checked = True Then
            ' Rebuilds the exact file name used when the part drawing was copied in.
            OPEN_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(index) & ".DWG"
            If FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists = True Then
                ' The file path is passed to Process.Start so that it opens outside this form.
                Call System.Diagnostics.Process.Start(OPEN_FILENAME)
            Else
                ' A missing file unchecks the box, keeping the checkbox in step with what is on
                ' disk.
                chkBox.Checked = False
            End If
        Else
            chkBox.Checked = False
        End If
    End Sub

    Private Sub 화면정리_Click(sender As Object, e As EventArgs) Handles 화면정리.Click
        화면정리_FORM()
    End Sub

    Public Sub 화면정리_FORM()
        Me.TB도면번호.Text = ""
        Me.TB주문서번호.Text = ""
        Me.TB주문일련번호.Text = ""
        Me.TB거래처.Text = ""
        Me.TB모델.Text = ""
        Me.TB규격.Text = ""
        Me.TB풍량.Text = ""
        Me.TB정압.Text = ""
        Me.TB온도.Text = ""
        Me.TBHP.Text = ""
        Me.TBP.Text = ""
        Me.TBHZ.Text = ""
        Me.TBVOLT.Text = ""
        Me.TBRPM.Text = ""
        Me.TBF_BEARING.Text = ""
        Me.TBM_BEARING.Text = ""
        Me.TBEQUIP.Text = ""
        Me.TBPROJECT.Text = ""
        Me.TBDRIVER.Text = ""
        Me.TB댐퍼.Text = ""
        Me.TB조인트.Text = ""
        Me.TB소음기.Text = ""
        ' Assigning 0 to Checked converts to False.
        Me.TB방진.Checked = 0
        Me.TBIVD.Checked = 0
        Me.TB방향.Text = ""
        Me.TB비고1.Text = ""
        Me.TB비고2.Text = ""
        Me.TB비고3.Text = ""
        Me.TB케이싱도면.Checked = 0
        Me.TB날개도면.Checked = 0
        Me.TB축도면.Checked = 0
        Me.TBBOSS도면.Checked = 0
        Me.TBMOTOR도면.Checked = 0
        Me.TBM_BASE도면.Checked = 0
        Me.TB기타도면명1.Text = ""
        Me.TB기타도면명2.Text = ""
        Me.TB기타도면명3.Text = ""
        Me.TB기타도면명4.Text = ""
        Me.TB기타도면1.Checked = 0
        Me.TB기타도면2.Checked = 0
        Me.TB기타도면3.Checked = 0
        Me.TB기타도면4.Checked = 0
        Me.TB도면.Text = ""
        '--------------------------------------------
        FILE_CHK = False
        '--------------------------------------------
        Me.TB외장_A.Text = ""
        Me.TB외장_D1.Text = ""
        Me.TB외장_D2.Text = ""
        ' These two combos reset to the defaults None and IP54 rather than to blank.
        Me.CB_방진종류.Text = "None"
        Me.CB_IP등급.Text = "IP54"
        Me.CB_케이싱보온유무.Checked = False
        Me.CB_냉각날개유무.Checked = False
        Me.TB_샤프트두께.Text = ""
        Me.TB_샤프트길이.Text = ""
        Me.TB_FAN풀리형식.Text = ""
        Me.TB_FAN풀리외경.Text = ""
        Me.TB_MOTOR풀리형식.Text = ""
        Me.TB_MOTOR풀리외경.Text = ""
        Me.TB_MOTOR_DIR.Text = ""
        '--------------------------------------------
        For n As Integer = 0 To 10
            부품도면(n) = ""
        Next
        '--------------------------------------------
    End Sub

    Private Sub TB_GotFocus(sender As Object, e As EventArgs) Handles TB주문일련번호.GotFocus, _
    TB도면번호.GotFocus, TB주문서번호.GotFocus, TBEQUIP.GotFocus, TB도면.GotFocus, _
    TBP.GotFocus, TBHP.GotFocus, TB온도.GotFocus, TB정압.GotFocus, TB풍량.GotFocus, _
    TB규격.GotFocus, TBRPM.GotFocus, TBVOLT.GotFocus, TBHZ.GotFocus, TBPROJECT.GotFocus, _
    TB비고3.GotFocus, TB비고2.GotFocus, TB비고1.GotFocus, TB방향.GotFocus, _
    TB기타도면명4.GotFocus, TB기타도면명3.GotFocus, TB기타도면명2.GotFocus, TB기타도면명1.GotFocus
        '텍스트박스에서 전체 선택
        Dim tb As TextBox
        tb = sender
        ' Selecting all on focus means typing replaces the old value. Empty boxes are skipped.
        If tb.Text <> "" Then
            tb.SelectAll()
        End If
    End Sub

    Private Sub BT도면삭제_Click(sender As Object, e As EventArgs) Handles BT도면삭제.Click
        Dim SQL As String
        Dim Reader As OleDb.OleDbDataReader
        Dim cmd As OleDbCommand
        Dim DWG_NO As String
        Dim DWG_REV As String
        ' The confirmation comes before On Error, so answering No simply returns.
        If MsgBox("마지막 도면을 삭제하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        On Error GoTo L0
        ' Sorting by drawing number and then revision, both descending, makes the first row the
        ' highest drawing number at its highest revision. For example, rows A002/0, A002/1 and
        ' A001/3 give A002 revision 1.
        SQL = "SELECT  [도면번호], [REVISION] FROM " & TABLE_DWG_WORK_T & " " _
        & " order by [도면번호] desc, [REVISION] desc "
        cmd = New OleDbCommand(SQL, DataBase_Control.SQL_CON())
        Reader = cmd.ExecuteReader()
        DWG_REV = ""
        If Reader.Read Then
            DWG_NO = CStr(Reader.GetValue(0))
            DWG_REV = CStr(Reader.GetValue(1))
        Else
            DWG_NO = ""
        End If
        Reader.Close()

        ' An empty table leaves DWG_NO blank, and the method returns without a message.
        If DWG_NO = "" Then
            Exit Sub
        End If
        ' The revision is inserted unquoted as text from CStr, so it is compared as a number.
        SQL = "DELETE FROM " & TABLE_DWG_WORK_T & " WHERE [도면번호] = '" & DWG_NO.Replace("'", "''") & "' AND [REVISION] = " & DWG_REV
        cmd = New OleDbCommand(SQL, DataBase_Control.SQL_CON())
        cmd.ExecuteNonQuery()
        MsgBox("마지막 도면이 삭제되었습니다")
        Call GRID_DISP()
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Public Sub LIST_INSERT()
        Dim FAN_CODE As DataTable
        Dim 표기_TABLE As DataTable
        Dim dataAdapter_표기 As System.Data.Common.DbDataAdapter
        Dim table As System.Data.DataTable
        Dim Code_구분() As String
        Dim Code_표기() As String
        Dim commandBuilder As System.Data.Common.DbCommandBuilder
        Dim Reader As OleDb.OleDbDataReader
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim n As Integer

        On Error GoTo L0
        ''- Hidden 값과 Vesible 값을 각각 배열에 대입
        FAN_CODE = New DataTable
        표기_TABLE = New DataTable
        ' Reads every ERPCODE row across all code groups, ordered by group and then code, into one
        ' DataTable.
        dataAdapter_표기 = New System.Data.OleDb.OleDbDataAdapter("SELECT [코드그룹], [CODE], [코드명칭], [참고1], [참고2], [참고3], [참고4], [참고5], [참고6] FROM [ERPCODE] ORDER BY [코드그룹], [CODE]", DataBase_Control.SQL_CON())
        commandBuilder = New System.Data.OleDb.OleDbCommandBuilder(dataAdapter_표기)
        table = New System.Data.DataTable
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        dataAdapter_표기.Fill(table)

        Dim SPEC_CODE As String = ""
        Dim SPEC_NAME As String = ""
        For Each ROW As DataRow In table.Rows
            ' Codes and names are joined with @ so they can be split back into parallel arrays
            ' below. The split lines up only if no code or name contains @.
            SPEC_CODE = SPEC_CODE & IIf(SPEC_CODE = "", "", "@") & ROW("CODE")
            SPEC_NAME = SPEC_NAME & IIf(SPEC_NAME = "", "", "@") & ROW("코드명칭")
            Me.TB모델.Items.Add(ROW("CODE"))
        Next

        ' Throws when ERPCODE returned no rows, which jumps to L0 before the bearing lists are
        ' filled.
        Me.TB모델.SelectedIndex = 0

        SQL = "SELECT Number FROM " & TABLE_FAN_BEARING_T
        cmd = New OleDb.OleDbCommand(SQL, DataBase_Control.SQL_CON())
        Reader = cmd.ExecuteReader()

        ' Both bearing lists are cleared, given None as their first entry, and then receive every
        ' Number from the bearing table in the same order.
        Me.TBF_BEARING.Items.Clear()
        Me.TBM_BEARING.Items.Clear()
        With Reader
            Me.TBF_BEARING.Items.Add("None")
            Me.TBM_BEARING.Items.Add("None")
            While .Read
                Me.TBF_BEARING.Items.Add(.GetValue(.GetOrdinal("Number")))
                Me.TBM_BEARING.Items.Add(.GetValue(.GetOrdinal("Number")))
            End While
        End With
        Reader.Close()


        Code_구분 = SPEC_CODE.Split("@")
        Code_표기 = SPEC_NAME.Split("@")
        ' ReDim gives rows 0 to the last code index, with column 0 holding the code and column 1
        ' holding the name.
        ReDim 송풍기_종류(Code_구분.GetUpperBound(0), 1)
        For n = 0 To Code_구분.GetUpperBound(0)
            송풍기_종류(n, 0) = Code_구분(n)
            송풍기_종류(n, 1) = Code_표기(n)
        Next
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub BT_EXIT_Click(sender As Object, e As EventArgs) Handles BT_EXIT.Click
        Dim dirForm As New frm_Fan_Dir_Select
        Dim dirNo As Integer
        dirNo = 0
        ' The dialog is seeded with direction 0. After the modal dialog closes its FAN_Direct_No
        ' value is written into the direction box, and the form is disposed only after that value
        ' has been read.
        dirForm.FAN_Direct_No = dirNo
        dirForm.ShowDialog()
        Me.TB방향.Text = dirForm.FAN_Direct_No
        dirForm.Dispose()
    End Sub
End Class
