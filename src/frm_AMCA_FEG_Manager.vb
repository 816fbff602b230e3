' Keeps a grid of fan records (customer, fan type, suction, model, wheel diameter, efficiency, FEG
' grade) in sync with a database table, and assigns FEG grades from reference curves held in
' another table. On load, QA_FEG_CURVE_REC_INIT caches every curve in memory first, so that
' FEG_CALCULATION can work later; only after that does QA_FEG_T_DISP fill the grid. Clicking or
' pressing a key in the grid copies the current row into the edit boxes and into IDX. The add,
' update, delete and auto-calculate handlers then read those boxes or IDX, write to the database
' and reload the grid. The form also exports the grid to a new Excel workbook.
Imports System.Data.Common
Imports System.Globalization
Imports System.Data.OleDb
Public Class frm_AMCA_FEG_Manager
    ''' <summary>
    ''' Backing table for the grid; QA_FEG_T_DISP clears it and fills it again on every reload.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As DbCommandBuilder
    Dim SQL As String
    ''' <summary>
    ''' Key of the row last copied into the edit boxes; UPDATE and DELETE statements use it in their
    ''' WHERE clause.
    ''' </summary>
    Dim IDX As Integer

    Structure QA_FEG_CURVE_DEFINE
        Dim DIA As Double
        Dim EFF As Double
    End Structure

    Structure QA_FEG_CURVE_T_DEFINE
        Dim FEG As String
        Dim _CURVE() As QA_FEG_CURVE_DEFINE
    End Structure
    ''' <summary>
    ''' One entry per FEG label, in descending label order, each with its curve points sorted by
    ''' rising DIA.
    ''' </summary>
    Public QA_FEG_CURVE_REC() As QA_FEG_CURVE_T_DEFINE

    ''' <summary>
    ''' Runs in two passes: it first reads the distinct labels into a buffer, then runs one query
    ''' per label. Each query collects the points in a 51-slot scratch array and copies them into an
    ''' array of exact size. If the table is empty, the array is sized to -1, which leaves it empty,
    ''' and the loop below never runs.
    ''' </summary>
    Public Sub QA_FEG_CURVE_REC_INIT()
        On Error GoTo ERROR_PROC
        Dim objcmd As OleDbCommand
        Dim objrs As OleDbDataReader
        Dim sSql As String
        Dim FEG() As String
        Dim M_IDX As Integer

        sSql = "SELECT DISTINCT FEG FROM " & TABLE_QA_FEG_CURVE_T & " ORDER BY FEG DESC"

        ReDim FEG(50)

        Application.DoEvents()
        objcmd = New OleDbCommand(sSql, SQL_CON())
        objrs = objcmd.ExecuteReader()
        M_IDX = 0
        Do Until objrs.Read = False
            FEG(M_IDX) = objrs("FEG")
            M_IDX = M_IDX + 1
        Loop
        objrs.Close()
        ' Every label found by DISTINCT has at least one row, so each _CURVE below gets at least
        ' one point; FEG_CALCULATION relies on this when it reads the last element.
        ReDim QA_FEG_CURVE_REC(M_IDX - 1)

        For I = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            QA_FEG_CURVE_REC(I).FEG = FEG(I)

            sSql = "SELECT * FROM " & TABLE_QA_FEG_CURVE_T & _
                        "  WHERE feg = ? order by dia"

            objcmd = New OleDbCommand(sSql, SQL_CON())
            objcmd.Parameters.AddWithValue("@FEG", FEG(I))
            objrs = objcmd.ExecuteReader()
            ' Declared inside the loop, so a fresh 51-slot buffer is used for each label.
            Dim _CURVE_TEMP_REC(50) As QA_FEG_CURVE_DEFINE
            M_IDX = 0
            Do Until objrs.Read = False

                _CURVE_TEMP_REC(M_IDX).DIA = objrs("DIA")
                _CURVE_TEMP_REC(M_IDX).EFF = objrs("EFF")
                M_IDX = M_IDX + 1
            Loop
            ReDim QA_FEG_CURVE_REC(I)._CURVE(M_IDX - 1)
            For M_IDX = 0 To QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)
                QA_FEG_CURVE_REC(I)._CURVE(M_IDX).DIA = _CURVE_TEMP_REC(M_IDX).DIA
                QA_FEG_CURVE_REC(I)._CURVE(M_IDX).EFF = _CURVE_TEMP_REC(M_IDX).EFF
            Next
            objrs.Close()
        Next
' A successful run falls through to this label with Err.Number at 0, so the message box only
' appears after a real error; the other handlers use the same pattern.
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , "QA_FEG_CURVE_REC_INIT")
        End If
    End Sub

    Private Sub frm_AncaOrgData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The curves must be loaded before anything calls FEG_CALCULATION.
        QA_FEG_CURVE_REC_INIT()
        QA_FEG_T_DISP()
    End Sub
    Private Sub QA_FEG_T_DISP()
        On Error GoTo ERROR_PROC

        SQL = "SELECT *  FROM  " & TABLE_QA_FEG_T & " order by CUSTOMER, FAN_TYPE, SUCTION, WHEEL_DIA, MODEL_NAME"

        Dim myAdapter As DbDataAdapter = New OleDbDataAdapter(SQL, SQL_CON())

        commandbuilder = New OleDbCommandBuilder(myAdapter)

        Master_table.Locale = CultureInfo.InvariantCulture
        ' Clearing before Fill keeps a reload from adding the rows a second time.
        Master_table.Clear()

        myAdapter.Fill(Master_table)

        QA_FEG_T.DataSource = Master_table
        ' Fills the edit boxes from the current row of the newly loaded grid.
        DISP_T()
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub btADD_Click(sender As Object, e As EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub
    ''' <summary>
    ''' INSERT_BOOL True inserts a new row. False updates the row whose key is in IDX, which is
    ''' whatever row DISP_T displayed last. Both paths reload the grid afterwards.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)

        On Error GoTo ERROR_PROC
        Dim MSG1 As MsgBoxResult
        'INSERT_BOOL로 추가/등록 구분
        If INSERT_BOOL = True Then
            MSG1 = MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록")
            If MSG1 = MsgBoxResult.No Then Exit Sub
            SQL = "INSERT INTO " & TABLE_QA_FEG_T & " (  "
            SQL = SQL + " [CUSTOMER], [FAN_TYPE], [SUCTION], [MODEL_NAME], [WHEEL_DIA], "
            SQL = SQL + " [PT_EFF], [FEG] ) VALUES ( "

            SQL = SQL + " ?,"
            SQL = SQL + " ?,"
            SQL = SQL + " ?,"
            SQL = SQL + " ?,"
            SQL = SQL + " ?,"
            SQL = SQL + " ?,"
            SQL = SQL + " ?  )"

            USER_LOGIN_HST("업체별효율비교표(AMCA FEG 관리대장)", "추가등록")
        Else
            MSG1 = MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록")
            If MSG1 = MsgBoxResult.No Then
                Exit Sub
            End If
            USER_LOGIN_HST("업체별효율비교표(AMCA FEG 관리대장)", "수정등록")
            SQL = " UPDATE " & TABLE_QA_FEG_T & " SET "

            SQL = SQL + " [CUSTOMER]     = ?,"
            SQL = SQL + " [FAN_TYPE]          = ?,"
            SQL = SQL + " [SUCTION]         = ?,"
            SQL = SQL + " [MODEL_NAME]             = ?,"
            SQL = SQL + " [WHEEL_DIA]             = ?,"
            SQL = SQL + " [PT_EFF]       = ?,"
            SQL = SQL + " [FEG]     = ? "
            SQL = SQL + " WHERE IDX = " & IDX
        End If

        ' OLE DB binds "?" markers by position, not by name, so the seven parameters must be added
        ' in the same order as the columns listed in either statement.
        Dim objcmd As New OleDbCommand(SQL, SQL_CON())
        objcmd.Parameters.AddWithValue("@CUSTOMER", CUSTOMER.Text)
        objcmd.Parameters.AddWithValue("@FAN_TYPE", FAN_TYPE.Text)
        objcmd.Parameters.AddWithValue("@SUCTION", SUCTION.Text)
        objcmd.Parameters.AddWithValue("@MODEL_NAME", MODEL_NAME.Text)
        objcmd.Parameters.AddWithValue("@WHEEL_DIA", WHEEL_DIA.Text)
        objcmd.Parameters.AddWithValue("@PT_EFF", PT_EFF.Text)
        objcmd.Parameters.AddWithValue("@FEG", FEG.Text)
        objcmd.ExecuteNonQuery()

        QA_FEG_T_DISP()
        MsgBox("정상등록되었습니다.")
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub AMCA_MASTER_T_KeyUp(sender As Object, e As KeyEventArgs) Handles QA_FEG_T.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub
    ''' <summary>
    ''' Passes each edit box, and IDX, to Grid_Data together with its column name and -1. BT_AUTOCAL
    ''' passes a row index L instead of -1. DATA_SAVE later sends these same boxes back to the
    ''' database.
    ''' </summary>
    Sub DISP_T()
        On Error GoTo ERROR_PROC
        If QA_FEG_T.RowCount <= 0 Or QA_FEG_T.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(QA_FEG_T, CUSTOMER.Text, "CUSTOMER", -1)
        Grid_Data(QA_FEG_T, FAN_TYPE.Text, "FAN_TYPE", -1)
        Grid_Data(QA_FEG_T, SUCTION.Text, "SUCTION", -1)
        Grid_Data(QA_FEG_T, MODEL_NAME.Text, "MODEL_NAME", -1)
        Grid_Data(QA_FEG_T, WHEEL_DIA.Text, "WHEEL_DIA", -1)
        Grid_Data(QA_FEG_T, PT_EFF.Text, "PT_EFF", -1)
        Grid_Data(QA_FEG_T, FEG.Text, "FEG", -1)
        Grid_Data(QA_FEG_T, IDX, "IDX", -1)
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Works through the curves in descending label order and returns the first label the point
    ''' satisfies, or "FEG50" if none does. First test: if EFF is above the efficiency at the
    ''' curve's largest diameter, that label is taken at once. For example, if the last point is DIA
    ''' 1000, EFF 70, then an EFF of 72 matches.
    ''' </summary>
    Function FEG_CALCULATION(ByVal DIA As Double, ByVal EFF As Double)
        Dim II As Integer
        Dim DIA_ARR() As Double
        Dim EFF_ARR() As Double
        Dim chk_DIA As Double
        Dim RTN_FEG As String = "FEG50"
        For II = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            If EFF > QA_FEG_CURVE_REC(II)._CURVE(QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0)).EFF Then
                RTN_FEG = QA_FEG_CURVE_REC(II).FEG
                Exit For
            End If
            ' Diameters past the end of the curve are clamped to its last DIA, for example 1200
            ' becomes 1000. DIA is a ByVal copy, so the clamped value carries over to the curves
            ' checked after this one.
            If DIA >= QA_FEG_CURVE_REC(II)._CURVE(QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0)).DIA Then
                DIA = QA_FEG_CURVE_REC(II)._CURVE(QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0)).DIA
            End If
            ' The arrays are one slot longer than the curve because the points are stored from
            ' index 1 upward, and index 0 stays 0.
            ReDim DIA_ARR(QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0) + 1)
            ReDim EFF_ARR(QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0) + 1)
            For III = 0 To QA_FEG_CURVE_REC(II)._CURVE.GetUpperBound(0)
                DIA_ARR(III + 1) = QA_FEG_CURVE_REC(II)._CURVE(III).DIA
                EFF_ARR(III + 1) = QA_FEG_CURVE_REC(II)._CURVE(III).EFF
            Next
            ' The value getCurvePt returns for the (possibly clamped) diameter is the threshold
            ' that EFF must reach for this label.
            chk_DIA = getCurvePt(DIA, DIA_ARR, EFF_ARR)
            If EFF >= chk_DIA Then
                RTN_FEG = QA_FEG_CURVE_REC(II).FEG
                Exit For
            End If
        Next II
        Return RTN_FEG
    End Function
    Private Sub BT_AUTOCAL_Click(sender As Object, e As EventArgs) Handles BT_AUTOCAL.Click
        On Error GoTo ERROR_PROC
        Dim MSG1 As MsgBoxResult
        Dim L As Integer
        Dim objcmd As OleDbCommand
        ' Answering No only recalculates the FEG box for the row on screen, without saving.
        ' Answering Yes recalculates and stores FEG for every grid row, then reloads the grid once
        ' at the end.
        MSG1 = MsgBox("전체데이타를 갱신하시겠습니까?", MsgBoxStyle.YesNo)
        If MSG1 <> MsgBoxResult.Yes Then
            FEG.Text = FEG_CALCULATION(Val(WHEEL_DIA.Text), Val(PT_EFF.Text))
        Else
            For L = 0 To QA_FEG_T.RowCount - 1
                ' Loads row L's diameter and efficiency into the edit boxes, which FEG_CALCULATION
                ' then reads through Val.
                Grid_Data(QA_FEG_T, WHEEL_DIA.Text, "WHEEL_DIA", L)
                Grid_Data(QA_FEG_T, PT_EFF.Text, "PT_EFF", L)
                FEG.Text = ""
                FEG.Text = FEG_CALCULATION(Val(WHEEL_DIA.Text), Val(PT_EFF.Text))
                ' Rows that produce an empty result are skipped without an UPDATE.
                If FEG.Text = "" Then GoTo NEXT_REC

                Grid_Data(QA_FEG_T, IDX, "IDX", L)
                SQL = " UPDATE " & TABLE_QA_FEG_T & " SET "
                SQL = SQL + " [FEG]     = ? "
                SQL = SQL + " WHERE IDX = " & IDX
                objcmd = New OleDbCommand(SQL, SQL_CON())
                objcmd.Parameters.AddWithValue("@FEG", FEG.Text)
                objcmd.ExecuteNonQuery()
NEXT_REC:
            Next
            QA_FEG_T_DISP()
            MsgBox("완료되었습니다")
        End If

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , "BT_AUTOCAL")
        End If
    End Sub


    Private Sub AMCA_MASTER_T_Click(sender As Object, e As EventArgs) Handles QA_FEG_T.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(sender As Object, e As EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ERROR_PROC
        Dim MSG1 As MsgBoxResult
        Dim objcmd As OleDbCommand
        ' Passing -1, as DISP_T does, sets IDX from the current row just before the DELETE runs.
        If QA_FEG_T.RowCount <= 0 Then Exit Sub
        MSG1 = MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제")
        If MSG1 = MsgBoxResult.No Then Exit Sub

        Grid_Data(QA_FEG_T, IDX, "IDX", -1)

        SQL = " DELETE FROM " & TABLE_QA_FEG_T & "  WHERE IDX = " & IDX
        objcmd = New OleDbCommand(SQL, SQL_CON())
        objcmd.ExecuteNonQuery()
        USER_LOGIN_HST("업체별효율비교표(AMCA FEG 관리대장)", "삭제")
        QA_FEG_T_DISP()

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
        End If
    End Sub

    ''' <summary>
    ''' Builds the sheet as follows: row 1 holds the title, with the date label in column 5; row 2
    ''' holds the grid's DataPropertyName headers; grid row II goes to sheet row II+3. For example,
    ''' grid row 0 lands on sheet row 3.
    ''' </summary>
    Private Sub BT_EXCELL_Click(sender As Object, e As EventArgs) Handles BT_EXCELL.Click
        Dim II As Integer
        Dim xlapp As Object
        Dim xlBook As Object
        Dim xlSheet As Object

        If QA_FEG_T.RowCount <= 0 Then Exit Sub
        USER_LOGIN_HST("업체별효율비교표(AMCA FEG 관리대장)", "엑셀출력")

        xlapp = START_EXCELL() '엑셀 object생성
        xlapp.visible = True

        xlBook = xlapp.Workbooks.Add

        xlSheet = xlBook.Worksheets(1)
        xlSheet.Cells(1, 1).Value = "AMCA FEG 대장"
        Dim I As Integer, J As Integer



        J = 2
        For I = 0 To QA_FEG_T.ColumnCount - 1
            xlSheet.Cells(J, I + 1).Value = QA_FEG_T.Columns(I).DataPropertyName
        Next
        xlSheet.Cells(J - 1, 5).Value = "기준일 : " & Today()

        For II = 0 To QA_FEG_T.RowCount - 1
            For I = 0 To QA_FEG_T.ColumnCount - 1
                ' DBNull cells are written as empty text. WHEEL_DIA and PT_EFF are rounded to one
                ' decimal place, so 12.34 is written as "12.3".
                If TypeOf QA_FEG_T.Item(I, II).Value Is System.DBNull Then
                    xlSheet.Cells(J + 1 + II, I + 1).Value = ""
                ElseIf QA_FEG_T.Columns(I).DataPropertyName = "WHEEL_DIA" Or QA_FEG_T.Columns(I).DataPropertyName = "PT_EFF" Then
                    xlSheet.Cells(J + 1 + II, I + 1).Value = Format(Val(QA_FEG_T.Item(I, II).Value), "0.0")
                Else
                    xlSheet.Cells(J + 1 + II, I + 1).Value = QA_FEG_T.Item(I, II).Value
                End If
            Next
        Next
        '컬럼의 넓이를 자동 조정한다.
        xlSheet.Columns("A:H").Select()
        ' Autofit covers columns A to H only.
        xlSheet.Columns("A:H").EntireColumn.AutoFit()
    End Sub
End Class
