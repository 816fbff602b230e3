' Generates a shaft drawing for fan types whose description contains "분리". It validates the model
' prefix, takes the fan size number from the spec text, reads that type and size's offsets from
' the database, and derives lengths from the outer-size fields. It then copies a standard DWG
' template to the output path, opens the copy through AutoCAD automation, and replaces placeholder
' letters on the DATA layer with computed values and form text before saving.
Imports SergeUtils.CommonUtils
Partial Public Class frm_DWG_WORK
    Inherits Form

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Any runtime error, including database or AutoCAD COM failures, jumps to the handler at
        ' the end.
        On Error GoTo Err_Renamed
        Dim 송풍기_종류i As Integer
        ' Stops at the first row whose code equals the model's first three characters and whose
        ' description contains "분리". The index keeps that row for the type choice below. A match
        ' on the last row exits before the not-found check.
        For 송풍기_종류i = 0 To 송풍기_종류.GetUpperBound(0)
            If Mid(TB모델.Text, 1, 3) = 송풍기_종류(송풍기_종류i, 0) AndAlso 송풍기_종류(송풍기_종류i, 1).Contains("분리") Then
                Exit For
            End If
            If 송풍기_종류i = 송풍기_종류.GetUpperBound(0) Then
                MsgBox("Air Foil, Sirocco 장축만 가능합니다.")
                Exit Sub
            End If
        Next
        If MsgBox("장축도면을 작성하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub

        '초기화
        Dim d_Num As String = ""
        Dim i As Integer
        ' Keeps digits and dots in order, so "#12.5형" gives "12.5", which Val turns into 12.5 for
        ' the query.
        For i = 1 To TB규격.Text.Length
            If Mid(TB규격.Text, i, 1) >= "0" And Mid(TB규격.Text, i, 1) <= "9" Or Mid(TB규격.Text, i, 1) = "." Then
                d_Num &= Mid(TB규격.Text, i, 1)
            End If
        Next
        If d_Num = "" Then
            MsgBox("송풍기 호수를 입력후 작업하세요")
            Exit Sub
        End If

        Dim db_F_Type As String
        ' Codes starting with A use the AF rows; every other type uses SF.
        If UCase(Mid(송풍기_종류(송풍기_종류i, 0), 1, 1)) = "A" Then
            db_F_Type = "AF"
        Else
            db_F_Type = "SF"
        End If

        Dim SQL_STR As String = "SELECT * from [_송풍기_장축_T] WHERE [FAN_TYPE] = '" & db_F_Type & "' AND [호수] = ?"
        Dim cmd As New OleDb.OleDbCommand(SQL_STR, SQL_CON())
        cmd.Parameters.AddWithValue("@호수", Val(d_Num))
        Dim Rs As OleDb.OleDbDataReader = cmd.ExecuteReader()

        Dim W_SIZE As Double = Val(TB외장_A.Text), C_SIZE As Double = Val(TB외장_D1.Text), B_SIZE As Double = Val(TB외장_D2.Text)

        Dim WW0, WW1, WW2, XB0, XB1, XE0, XE1, YS0, YS1, YL0, YL1, YLR0, YLR1, YLR2 As Double
        ' Only the first matching row is read, and DBNull columns become 0. The value -1 marks "no
        ' row", so a stored BB0 of -1 is also treated as missing.
        If Rs.Read Then
            WW0 = IIf(TypeOf Rs.Item("BB0") Is DBNull, 0, Rs.Item("BB0"))
            WW1 = IIf(TypeOf Rs.Item("BB1") Is DBNull, 0, Rs.Item("BB1"))
            WW2 = IIf(TypeOf Rs.Item("BB2") Is DBNull, 0, Rs.Item("BB2"))
            XB0 = IIf(TypeOf Rs.Item("CC0") Is DBNull, 0, Rs.Item("CC0"))
            XB1 = IIf(TypeOf Rs.Item("CC1") Is DBNull, 0, Rs.Item("CC1"))
            XE0 = IIf(TypeOf Rs.Item("DD0") Is DBNull, 0, Rs.Item("DD0"))
            XE1 = IIf(TypeOf Rs.Item("DD1") Is DBNull, 0, Rs.Item("DD1"))
            YS0 = IIf(TypeOf Rs.Item("EE0") Is DBNull, 0, Rs.Item("EE0"))
            YS1 = IIf(TypeOf Rs.Item("EE1") Is DBNull, 0, Rs.Item("EE1"))
            YL0 = IIf(TypeOf Rs.Item("FF0") Is DBNull, 0, Rs.Item("FF0"))
            YL1 = IIf(TypeOf Rs.Item("FF1") Is DBNull, 0, Rs.Item("FF1"))
            YLR0 = IIf(TypeOf Rs.Item("GG0") Is DBNull, 0, Rs.Item("GG0"))
            YLR1 = IIf(TypeOf Rs.Item("GG1") Is DBNull, 0, Rs.Item("GG1"))
            YLR2 = IIf(TypeOf Rs.Item("GG2") Is DBNull, 0, Rs.Item("GG2"))
        Else
            WW0 = -1
        End If
        Rs.Close()

        If WW0 = -1 Then
            MsgBox("장축자료가 없습니다.")
            Exit Sub
        End If

        ' Example: W 1000, BB0 50, BB1 20, BB2 10 gives 1020. For D1 600, CC0 30, D2 200, CC1 20,
        ' C1 is 300 + 230 + 20 = 550.
        Dim A1 As Double = W_SIZE + WW0 - WW1 - WW2
        Dim B1 As Double = W_SIZE - XB0 - XB1
        Dim C1 As Double = C_SIZE / 2 + (XE0 + B_SIZE) + XE1
        Dim D1 As Double = C1 - YS0 - YS1
        Dim E1 As Double = YL0 + YL1
        Dim F1 As Double = YLR0 + YLR1 + B1 + YLR2 + D1 + E1

        ' The template name uses the extracted text, not its numeric value, so "012" looks for
        ' AF_012.DWG.
        OPEN_FILENAME = App_Path & "\STD_DWG\SHAFT\" & db_F_Type & "_" & d_Num & ".DWG"
        SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(3) & ".DWG"

        If Not FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
            MsgBox("원본 SHAFT도면이 없습니다." & vbCrLf & "원본도면을 저장후 작업하세요")
            Exit Sub
        End If

        ' An existing output is deleted so the copy does not fail. Otherwise the output folder and
        ' a subfolder named after the drawing number's first four characters are created.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
            FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
        Else
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
        End If


        FileIO.FileSystem.CopyFile(OPEN_FILENAME, SAVE_FILENAME)

        ' Late binding means every AutoCAD member below is resolved at run time through COM.
        Dim App_a As Object = CreateObject("AutoCAD.Application")

        Dim A_Change_CNT As Integer = 0
        App_a.Documents.Open(SAVE_FILENAME)
        ' A fixed five-second wait lets the opened file become the active document before it is
        ' read.
        Threading.Thread.Sleep(5000)
        Dim Docu_a As Object = App_a.ActiveDocument '도면설정
        Dim ms As Object = Docu_a.ModelSpace '현재 도면공간을 설정
        App_a.Visible = True
        ' Placeholders are matched case-insensitively, and numeric values are written as their
        ' string form.
        For i = ms.Count - 1 To 0 Step -1
            If UCase(ms.Item(i).Layer) = "DATA" Then
                If UCase(ms.Item(i).EntityName) = "ACDBTEXT" Then
                    If UCase(ms.Item(i).TextString) = "A" Then
                        ms.Item(i).TextString = W_SIZE
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "B" Then
                        ms.Item(i).TextString = A1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "C" Then
                        ms.Item(i).TextString = B1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "D" Then
                        ms.Item(i).TextString = C1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "E" Then
                        ms.Item(i).TextString = D1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "F" Then
                        ms.Item(i).TextString = E1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "G" Then
                        ms.Item(i).TextString = F1
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "R" Then
                        ms.Item(i).TextString = TBEQUIP.Text
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "S" Then
                        ms.Item(i).TextString = TB거래처.Text
                        A_Change_CNT += 1
                    ElseIf UCase(ms.Item(i).TextString) = "T" Then
                        ms.Item(i).TextString = DWG_NAME_ONLY() & "_S"
                        A_Change_CNT += 1
                    End If
                End If
            End If
            ' There are ten placeholder letters, so this cutoff stops the scan early only when
            ' some letter occurs on more than one text entity.
            If A_Change_CNT >= 11 Then Exit For
        Next
        ' Saves the copy at the output path and leaves AutoCAD open and visible for checking.
        App_a.ActiveDocument.Save()
        App_a.Update()
        App_a.Visible = True

        MsgBox("도면작성이 완료되었습니다." & vbCrLf & "도면을 확인하세요")
' The success path also reaches this label, but the error number is then 0, so no error message
' appears.
Err_Renamed:
        If Err().Number <> 0 Then MsgBox("[에러번호]:[" & Err().Number & "]" & vbCrLf & "[에러내용]:[" & Err().Description & "]")
    End Sub
End Class
