' Registers a drawing record from this form. ADD_DWG builds an INSERT from the form's fields and
' runs it through the shared connection. It then copies the chosen source drawing under the
' application's DOC\DWG folder and reloads the grid with every revision of that drawing number.
' Two key handlers drive the form from the keyboard: Enter in a search box refreshes the grid, and
' Enter in a single-line data field moves focus on like Tab.
#Region "IMPORT"
Imports _Dorrerix_Fan_Design.Mod_Fan_Define_Rec_Var
Imports _Dorrerix_Fan_Design.DataBase_Control
Imports System.Globalization
Imports System.IO.File
#End Region


Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so free text can sit inside a quoted SQL literal, e.g. it's
    ''' becomes it''s; text without quotes passes through unchanged.
    ''' </summary>
    Private Function SQL_TEXT(ByVal value As String) As String
        Return Microsoft.VisualBasic.Strings.Replace(value, "'", "''")
    End Function

    Public Sub ADD_DWG()

        ' Any failure, whether a missing file, an SQL error or a file-system error, jumps to
        ' errRtn. If a later file step fails, the row may already be inserted.
        On Error GoTo errRtn

        Dim strSQL As String

        ' The column list here and the VALUES list below must match in count and order; a new
        ' column needs its value added at the same position.
        strSQL = "INSERT INTO " & TABLE_DWG_WORK_T & " ( [도면번호],[주문서번호],[주문일련번호],[거래처],[모델],[규격],[풍량],[정압],[온도],[HP],[p],[Hz],[Volt],[RPM],[F_BEARING],"
        strSQL = strSQL & "[M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [비고1], [비고2], [비고3], "
        strSQL = strSQL & "[케이싱도면],[날개도면],[축도면],[BOSS도면],[MOTOR도면],[M_BASE도면],[기타도면1],[기타도면2],[기타도면3],[기타도면4],[외장_A], [외장_D1], [외장_D2], 방진종류, IP등급, 케이싱보온유무, 냉각날개유무, 샤프트두께, 샤프트길이, FAN풀리형식, FAN풀리외경, MOTOR풀리형식, MOTOR풀리외경, MOTOR_DIR, [방향],[작성자],[작성일], [REVISION] ) VALUES ("

        strSQL = strSQL & " '" & SQL_TEXT(TB도면번호.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB주문서번호.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB주문일련번호.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB거래처.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB모델.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB규격.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB풍량.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB정압.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB온도.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBHP.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBP.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBHZ.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBVOLT.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBRPM.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBF_BEARING.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBM_BEARING.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBEQUIP.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBPROJECT.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TBDRIVER.Text) & "',  "
        ' Check boxes go in unquoted as 1 or 0, while text fields go in quoted.
        strSQL = strSQL & " " & IIf(TB방진.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " '" & SQL_TEXT(TB댐퍼.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB조인트.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB소음기.Text) & "',  "
        strSQL = strSQL & " " & IIf(TBIVD.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " '" & SQL_TEXT(TB비고1.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB비고2.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB비고3.Text) & "',  "
        strSQL = strSQL & " " & IIf(TB케이싱도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(TB날개도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(TB축도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(TBBOSS도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(TBMOTOR도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(TBM_BASE도면.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " '" & SQL_TEXT(TB기타도면명1.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB기타도면명2.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB기타도면명3.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB기타도면명4.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB외장_A.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB외장_D1.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB외장_D2.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(CB_방진종류.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(CB_IP등급.Text) & "',  "
        strSQL = strSQL & " " & IIf(CB_케이싱보온유무.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " " & IIf(CB_냉각날개유무.Checked = True, 1, 0) & ",  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_샤프트두께.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_샤프트길이.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_FAN풀리형식.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_FAN풀리외경.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_MOTOR풀리형식.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_MOTOR풀리외경.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB_MOTOR_DIR.Text) & "',  "
        strSQL = strSQL & " '" & SQL_TEXT(TB방향.Text) & "',  "
        ' The machine's host name is stored as the author.
        strSQL = strSQL & " '" & SQL_TEXT(System.Net.Dns.GetHostName) & "', "
        ' The creation date is six digits: year mod 100, month and day, each padded to two digits.
        strSQL = strSQL & " '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "', "
        ' Val gives 0 for non-numeric text and reads leading digits, so "2a" gives 2; the revision
        ' is always an unquoted number.
        strSQL = strSQL & " " & Val(TBREVISION.Text) & "  "

        strSQL = strSQL & " ) "

        ' The source drawing must exist before any row is written.
        If Not FileIO.FileSystem.FileExists(TB도면.Text) Then Err.Raise(53)

        ' The insert runs only after the file check above, so a missing source raises error 53
        ' before any row exists.
        Dim CMD As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, SQL_CON())
        CMD.ExecuteNonQuery()


        '//파일작성.zip
        SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()

        ' An existing target is deleted so CopyFile does not fail on it. Otherwise the DOC\DWG
        ' folder and a subfolder named from the drawing number are created; creating a folder that
        ' already exists is not an error.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
            FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
        Else
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
            ' Mid takes the first four characters, so "AB12-001" gives "AB12"; a shorter number
            ' gives the whole text.
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
        End If

        '//원본파일 복사
        FileIO.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME)
        ' The success message appears only after both the insert and the copy have completed.
        MsgBox("정상등록 되었습니다.")


        '//디스플레이


        strSQL = SELECT_STR & " Where [도면번호] = '" & SQL_TEXT(TB도면번호.Text) & "' ORDER BY [REVISION] DESC"
        ' Reloads only the rows for this drawing number, newest revision first, and shows them in
        ' the grid.
        Dim DataAdapter As OleDb.OleDbDataAdapter
        Dim DataTable As New System.Data.DataTable

        DataAdapter = New OleDb.OleDbDataAdapter(strSQL, SQL_CON())
        ' The invariant culture keeps the table's sorting and comparisons independent of the
        ' machine's regional settings.
        DataTable.Locale = CultureInfo.InvariantCulture
        DataTable.Clear()
        DataAdapter.Fill(DataTable)


        DataGridView.DataSource = DataTable

        Dim i As Integer

        ' Resets slots 0 through 10 of 부품도면, eleven entries, so that array must reach index 10.
        For i = 0 To 10
            부품도면(i) = ""
        Next


        ' Keeps the success path from falling through into the error handler.
        Exit Sub
errRtn:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
               "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' One handler serves all four search boxes; Enter in any of them re-runs GRID_DISP with the
    ''' current criteria.
    ''' </summary>
    Private Sub TB거래처_검색_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB거래처_검색.KeyUp, TB도면번호검색.KeyUp, TBPROJECT검색.KeyUp, TB모델검색.KeyUp
        If e.KeyCode = Keys.Enter Then
            GRID_DISP()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control as Tab would, except in a multiline text box, where
    ''' Enter stays a line break.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB거래처.KeyUp, TB주문서번호.KeyUp, TB주문일련번호.KeyUp, TB모델.KeyUp, TB규격.KeyUp, TB풍량.KeyUp, TB정압.KeyUp, TB온도.KeyUp, TBHP.KeyUp, TBP.KeyUp, TBHZ.KeyUp, TBVOLT.KeyUp, TBRPM.KeyUp, TBF_BEARING.KeyUp, TBM_BEARING.KeyUp, TBEQUIP.KeyUp, TBPROJECT.KeyUp, TBDRIVER.KeyUp, TB방진.KeyUp, TB댐퍼.KeyUp, TB조인트.KeyUp, TB소음기.KeyUp, TBIVD.KeyUp, TB비고1.KeyUp, TB비고2.KeyUp, TB비고3.KeyUp, TB방향.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' The check uses the focused control, not sender; the two are normally the same here.
            If TypeOf Me.ActiveControl Is TextBox Then
                If CType(Me.ActiveControl, TextBox).Multiline Then
                    Return
                End If
            End If
            SendKeys.Send("{Tab}")
            ' Marking the key handled stops further processing of the Enter release.
            e.Handled = True
        End If
    End Sub
End Class
