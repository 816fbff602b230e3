' Hands out and inserts numbers and revisions for rows of the table named by TABLE_DWG_WORK_T, and
' builds .DWG file names from them. GET_도면번호 supplies either the next yyMM-prefixed number or the
' next revision of an existing one. The batch handler inserts a run of consecutive numbers filled
' from the form's controls. The revision handler writes the next revision into TBREVISION before
' calling ADD_DWG. The copy handler refills the same controls from the grid row above the current
' one, and the DWG_NAME functions read TB도면번호 and TBREVISION, so they reflect whatever those
' handlers last set.
Imports System.Data.OleDb
Imports SergeUtils
Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts as many new rows as TB도면선등록 asks for, starting at the next free number, each at
    ''' revision 0 and carrying the form's current field values.
    ''' </summary>
    Private Sub 도면선등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면선등록.Click
        On Error GoTo L0

        ' An empty, non-numeric or below-1 count ends the handler silently, before any prompt or
        ' database call.
        If TB도면선등록.Text = "" Then Exit Sub
        If IsNumeric(TB도면선등록.Text) = False Then Exit Sub
        If Val(TB도면선등록.Text) < 1 Then Exit Sub

        Dim DWGNO As String = GET_도면번호("")
        Dim ADD_DWGNO As String
        Dim COMM As OleDb.OleDbCommand
        Dim i As Integer

        If MsgBox("도면번호 " & DWGNO & " 부터 " & Val(TB도면선등록.Text) & "개를 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Splits the next number into its yyMM prefix and its numeric tail: "24030007" gives
        ' Numbers = 7 and DWGNO = "2403".
        Dim Numbers As Int32 = Val(Mid(DWGNO, 5, 5))
        DWGNO = Mid(DWGNO, 1, 4)

        ' With a count of 3, the loop builds and inserts 24030007, 24030008 and 24030009 in turn.
        For i = 0 To (Val(TB도면선등록.Text) - 1)

            ADD_DWGNO = DWGNO

            ' Pads the tail to four digits by hand, so 7 becomes "0007" and 123 becomes "0123".
            If Numbers + i < 10 Then
                ADD_DWGNO = ADD_DWGNO & "000" & (Numbers + i).ToString
            ElseIf Numbers + i < 100 Then
                ADD_DWGNO = ADD_DWGNO & "00" & (Numbers + i).ToString
            ElseIf Numbers + i < 1000 Then
                ADD_DWGNO = ADD_DWGNO & "0" & (Numbers + i).ToString
            Else
                ADD_DWGNO = ADD_DWGNO & (Numbers + i).ToString
            End If

            ' SQL is the form's shared string and is rebuilt from scratch on every iteration.
            SQL = "INSERT INTO " & TABLE_DWG_WORK_T & " ( [도면번호],[REVISION], [주문서번호],[주문일련번호],[거래처],[모델],[규격],[풍량],[정압],[온도],[HP],[p],[Hz],[Volt],[RPM],[F_BEARING],"
            SQL += "[M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [비고1], [비고2], [비고3], "
            SQL += "[케이싱도면],[날개도면],[축도면],[BOSS도면],[MOTOR도면],[M_BASE도면],[기타도면1],[기타도면2],[기타도면3],[기타도면4],[외장_A],[외장_D1],[외장_D2],방진종류, IP등급, 케이싱보온유무, 냉각날개유무, 샤프트두께, 샤프트길이, FAN풀리형식, FAN풀리외경, MOTOR풀리형식, MOTOR풀리외경, MOTOR_DIR, [방향],[작성자],[작성일] ) VALUES ("

            ' The number and revision 0 are written into the text directly; the text-box fields
            ' follow as positional ? placeholders.
            SQL = SQL & " '" & ADD_DWGNO & "', 0, "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            ' Checkbox columns are written into the text as literal 1 or 0 rather than bound as
            ' parameters.
            SQL += " " & IIf(TB방진.Checked, 1, 0) & ",  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL += " " & IIf(TBIVD.Checked, 1, 0) & ",  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL += " " & IIf(TB케이싱도면.Checked, 1, 0) & ",  "
            SQL += " " & IIf(TB날개도면.Checked, 1, 0) & ",  "
            SQL += " " & IIf(TB축도면.Checked, 1, 0) & ",  "
            SQL += " " & IIf(TBBOSS도면.Checked, 1, 0) & ",  "
            SQL += " " & IIf(TBMOTOR도면.Checked, 1, 0) & ",  "
            SQL += " " & IIf(TBM_BASE도면.Checked, 1, 0) & ",  "

            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL += " " & IIf(CB_케이싱보온유무.Checked, 1, 0) & ",  "
            SQL += " " & IIf(CB_냉각날개유무.Checked, 1, 0) & ",  "

            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "
            SQL = SQL & " ?,  "

            SQL = SQL & " ?,  "
            ' The creating column is set to the machine's host name and the date column to today
            ' as yyMMdd text.
            SQL = SQL & " '" & System.Net.Dns.GetHostName & "', "
            SQL = SQL & " '" & Format((Today.Year Mod 100), "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "' "
            SQL = SQL & " ) "
            ' Each row gets a new command from SQL_CON(). OleDb binds ? placeholders by position,
            ' so the 41 AddWithValue calls below must stay in the same order as the ? marks above.
            ' Adding or moving a column means changing both lists together.
            COMM = New OleDb.OleDbCommand(SQL, SQL_CON())
            COMM.Parameters.AddWithValue("?", TB주문서번호.Text)
            COMM.Parameters.AddWithValue("?", TB주문일련번호.Text)
            COMM.Parameters.AddWithValue("?", TB거래처.Text)
            COMM.Parameters.AddWithValue("?", TB모델.Text)
            COMM.Parameters.AddWithValue("?", TB규격.Text)
            COMM.Parameters.AddWithValue("?", TB풍량.Text)
            COMM.Parameters.AddWithValue("?", TB정압.Text)
            COMM.Parameters.AddWithValue("?", TB온도.Text)
            COMM.Parameters.AddWithValue("?", TBHP.Text)
            COMM.Parameters.AddWithValue("?", TBP.Text)
            COMM.Parameters.AddWithValue("?", TBHZ.Text)
            COMM.Parameters.AddWithValue("?", TBVOLT.Text)
            COMM.Parameters.AddWithValue("?", TBRPM.Text)
            COMM.Parameters.AddWithValue("?", TBF_BEARING.Text)
            COMM.Parameters.AddWithValue("?", TBM_BEARING.Text)
            COMM.Parameters.AddWithValue("?", TBEQUIP.Text)
            COMM.Parameters.AddWithValue("?", TBPROJECT.Text)
            COMM.Parameters.AddWithValue("?", TBDRIVER.Text)
            COMM.Parameters.AddWithValue("?", TB댐퍼.Text)
            COMM.Parameters.AddWithValue("?", TB조인트.Text)
            COMM.Parameters.AddWithValue("?", TB소음기.Text)
            COMM.Parameters.AddWithValue("?", TB비고1.Text)
            COMM.Parameters.AddWithValue("?", TB비고2.Text)
            COMM.Parameters.AddWithValue("?", TB비고3.Text)
            COMM.Parameters.AddWithValue("?", TB기타도면명1.Text)
            COMM.Parameters.AddWithValue("?", TB기타도면명2.Text)
            COMM.Parameters.AddWithValue("?", TB기타도면명3.Text)
            COMM.Parameters.AddWithValue("?", TB기타도면명4.Text)
            COMM.Parameters.AddWithValue("?", TB외장_A.Text)
            COMM.Parameters.AddWithValue("?", TB외장_D1.Text)
            COMM.Parameters.AddWithValue("?", TB외장_D2.Text)
            COMM.Parameters.AddWithValue("?", CB_방진종류.Text)
            COMM.Parameters.AddWithValue("?", CB_IP등급.Text)
            COMM.Parameters.AddWithValue("?", TB_샤프트두께.Text)
            COMM.Parameters.AddWithValue("?", TB_샤프트길이.Text)
            COMM.Parameters.AddWithValue("?", TB_FAN풀리형식.Text)
            COMM.Parameters.AddWithValue("?", TB_FAN풀리외경.Text)
            COMM.Parameters.AddWithValue("?", TB_MOTOR풀리형식.Text)
            COMM.Parameters.AddWithValue("?", TB_MOTOR풀리외경.Text)
            COMM.Parameters.AddWithValue("?", TB_MOTOR_DIR.Text)
            COMM.Parameters.AddWithValue("?", TB방향.Text)
            COMM.ExecuteNonQuery()

        Next

        ' Reached only when every insert succeeded.
        MsgBox("도면번호가 정상 등록되었습니다")

' Control arrives here both by falling through after success, where Err.Number is 0 and nothing is
' shown, and from On Error, which skips the success message.
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


    ''' <summary>
    ''' Fills the input controls from the grid row just above the current row, so a new entry can
    ''' start from the previous one.
    ''' </summary>
    Private Sub 내용복사BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 내용복사BTN.Click
        Dim Row As Integer

        ' The first row, index 0, has no row above it, and without a current row there is nothing
        ' to copy.
        If DataGridView.CurrentRow Is Nothing OrElse DataGridView.CurrentRow.Index < 1 Then Exit Sub

        ' DB_LOAD stays False while the controls are being filled and is set back to True at the
        ' end. Other code that checks it sees False for the whole copy.
        DB_LOAD = False

        Row = DataGridView.CurrentRow.Index - 1

        Grid_Data(TB주문서번호, DataGridView, "주문서번호", Row)
        Grid_Data(TB주문일련번호, DataGridView, "주문일련번호", Row)
        Grid_Data(TB거래처, DataGridView, "거래처", Row)
        Grid_Data(TB모델, DataGridView, "모델", Row)
        Grid_Data(TB규격, DataGridView, "규격", Row)
        Grid_Data(TB풍량, DataGridView, "풍량", Row)
        Grid_Data(TB정압, DataGridView, "정압", Row)
        Grid_Data(TB온도, DataGridView, "온도", Row)
        Grid_Data(TBHP, DataGridView, "HP", Row)
        Grid_Data(TBP, DataGridView, "p", Row)
        Grid_Data(TBHZ, DataGridView, "Hz", Row)
        Grid_Data(TBVOLT, DataGridView, "Volt", Row)
        Grid_Data(TBRPM, DataGridView, "RPM", Row)
        Grid_Data(TBF_BEARING, DataGridView, "F_BEARING", Row)
        Grid_Data(TBM_BEARING, DataGridView, "M_BEARING", Row)
        Grid_Data(TBEQUIP, DataGridView, "EQUIP_NO", Row)
        Grid_Data(TBPROJECT, DataGridView, "PROJECT", Row)
        Grid_Data(TBDRIVER, DataGridView, "DRIVER", Row)
        Grid_Data(TB댐퍼, DataGridView, "댐퍼", Row)
        Grid_Data(TB조인트, DataGridView, "조인트", Row)
        Grid_Data(TB소음기, DataGridView, "소음기", Row)
        Grid_Data(TB방향, DataGridView, "방향", Row)
        Grid_Data(TB비고1, DataGridView, "비고1", Row)
        Grid_Data(TB비고2, DataGridView, "비고2", Row)
        Grid_Data(TB비고3, DataGridView, "비고3", Row)
        Grid_Data(TBIVD, DataGridView, "IVD", Row)
        Grid_Data(TB방진, DataGridView, "방진", Row)

        Grid_Data(TB케이싱도면, DataGridView, "케이싱도면", Row)
        Grid_Data(TB날개도면, DataGridView, "날개도면", Row)
        Grid_Data(TB축도면, DataGridView, "축도면", Row)
        Grid_Data(TBBOSS도면, DataGridView, "BOSS도면", Row)
        Grid_Data(TBMOTOR도면, DataGridView, "MOTOR도면", Row)
        Grid_Data(TBM_BASE도면, DataGridView, "M_BASE도면", Row)

        Grid_Data(TB기타도면명1, DataGridView, "기타도면1", Row)
        Grid_Data(TB기타도면명2, DataGridView, "기타도면2", Row)
        Grid_Data(TB기타도면명3, DataGridView, "기타도면3", Row)
        Grid_Data(TB기타도면명4, DataGridView, "기타도면4", Row)

        Grid_Data(TB외장_A, DataGridView, "외장_A", Row)
        Grid_Data(TB외장_D1, DataGridView, "외장_D1", Row)
        Grid_Data(TB외장_D2, DataGridView, "외장_D2", Row)

        Grid_Data(CB_방진종류, DataGridView, "방진종류", Row)
        Grid_Data(CB_IP등급, DataGridView, "IP등급", Row)
        Grid_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", Row)
        Grid_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", Row)

        Grid_Data(TB_샤프트두께, DataGridView, "샤프트두께", Row)
        Grid_Data(TB_샤프트길이, DataGridView, "샤프트길이", Row)

        Grid_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", Row)
        Grid_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", Row)
        Grid_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", Row)
        Grid_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", Row)
        Grid_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", Row)


        ' The grid holds no column for these four checkboxes. Each one is ticked only when the
        ' matching copied name is not empty.
        If TB기타도면명1.Text <> "" Then TB기타도면1.Checked = True Else TB기타도면1.Checked = False
        If TB기타도면명2.Text <> "" Then TB기타도면2.Checked = True Else TB기타도면2.Checked = False
        If TB기타도면명3.Text <> "" Then TB기타도면3.Checked = True Else TB기타도면3.Checked = False
        If TB기타도면명4.Text <> "" Then TB기타도면4.Checked = True Else TB기타도면4.Checked = False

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

        DB_LOAD = True

    End Sub

    ''' <summary>
    ''' Builds a path as the first four characters of the number, a backslash, the number, a
    ''' revision suffix and ".DWG". For example, number 24030007 at revision 3 gives
    ''' "2403\24030007-R03.DWG", and at revision 12 gives "2403\24030007-R12.DWG". Revision 0, or
    ''' text that Val reads as 0 or less, adds no suffix.
    ''' </summary>
    Function DWG_NAME() As String

        DWG_NAME = Mid(TB도면번호.Text, 1, 4) & "\" & TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), "")) & ".DWG"

    End Function

    ''' <summary>
    ''' Same path as DWG_NAME but without the ".DWG" extension.
    ''' </summary>
    Function DWG_NAME_1() As String

        DWG_NAME_1 = Mid(TB도면번호.Text, 1, 4) & "\" & TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), ""))

    End Function

    ''' <summary>
    ''' Just the number and revision suffix, with no folder prefix and no extension.
    ''' </summary>
    Function DWG_NAME_ONLY() As String

        DWG_NAME_ONLY = TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), ""))

    End Function

    ''' <summary>
    ''' This register's numbers, on its own columns (the module's GET_도면번호 numbers DWG_NO): with no
    ''' number, the next one of this month, yyMM and four digits (2403 → "24030001", "24030002", ...);
    ''' with a number, its next revision.
    ''' </summary>
    Function GET_도면번호(ByVal DWG_NO As String) As String
        Dim CMD As OleDbCommand
        Dim 년월 As String = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00")
        ' An empty DWG_NO asks for a new number; any other value asks for that number's next
        ' revision.
        If DWG_NO = "" Then
            CMD = New OleDbCommand("SELECT MAX([도면번호]) FROM " & TABLE_DWG_WORK_T & " WHERE [도면번호] LIKE ?", SQL_CON())
            ' The LIKE pattern is the yyMM prefix followed by four single-character wildcards, so
            ' only eight-character numbers of this month match.
            CMD.Parameters.AddWithValue("?", 년월 & "____")
            ' With no match, ExecuteScalar returns DBNull, which & "" turns into "", so Val gives
            ' 0 and the result is "0001". A maximum of "24030012" yields Mid "0012", then 13, then
            ' "24030013". MAX compares text, which follows numeric order only while the tail stays
            ' four digits.
            Return 년월 & Format(Val(Mid(CMD.ExecuteScalar() & "", 5)) + 1, "0000")
        End If
        CMD = New OleDbCommand("SELECT MAX([REVISION]) FROM " & TABLE_DWG_WORK_T & " WHERE [도면번호] = ?", SQL_CON())
        CMD.Parameters.AddWithValue("?", DWG_NO)
        ' With no rows for DWG_NO the maximum is DBNull, which becomes 0, so the first revision
        ' returned is "1"; a maximum of 2 returns "3".
        Return CStr(Val(CMD.ExecuteScalar() & "") + 1)
    End Function

    ''' <summary>
    ''' Saves a new revision of the number in TB도면번호, which is allowed only after a file has been
    ''' chosen (FILE_CHK).
    ''' </summary>
    Private Sub REVISION_ADD_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REVISION_ADD_SAVE.Click
        On Error GoTo L0

        If FILE_CHK = False Then
            MsgBox("등록할 화일을 선댁하세요")
            Exit Sub
        End If

        ' TBREVISION is set before ADD_DWG runs. The DWG_NAME functions read it, so names built
        ' from here on carry the new revision.
        TBREVISION.Text = GET_도면번호(TB도면번호.Text)

        ADD_DWG()

        ' Clearing the file text and FILE_CHK means the next save needs a new file choice. An
        ' error in ADD_DWG jumps past these lines and leaves both as they were.
        TB도면.Text = ""
        FILE_CHK = False

L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If


    End Sub

End Class
