Imports System.Data.OleDb
Imports System.Globalization
Imports System.Runtime.InteropServices.Marshal
Imports SergeUtils.EasyCompletionComboBox


''' <summary>
''' Form for the drawing register table TABLE_DWG_WORK_T. It searches rows into DataGridView, shows
''' the selected row in the edit fields and writes them back with INSERT or UPDATE. It also copies a
''' chosen .dwg file into App_Path_WORK_DWG under the drawing number and exports the grid to Excel.
''' </summary>
Public Class frm_DWG_WORKING
    ''' <summary>
    ''' ExcelApp, xlBook and mysheet have no type, so they are Object and every Excel call on them
    ''' is late-bound at run time. They are set only by BT엑셀로_Click and stay referenced after the
    ''' handler returns.
    ''' </summary>
    Dim ExcelApp
    Dim xlBook
    Dim mysheet

    ''' <summary>
    ''' In VB.NET the trailing As String applies to all three names. OPEN_FILENAME is shared by
    ''' BT도면열기_Click, which builds the register path, and 도면선택, which overwrites it with the user's
    ''' chosen source file.
    ''' </summary>
    Dim OPEN_FILENAME, SAVE_FILENAME, OPEN_DIR As String
    Dim OPEN_NAME As String
    ''' <summary>
    ''' 도면선택 resets this to False on entry and sets it True only after the copy and the UPDATE both
    ''' succeed. Callers read it afterwards to learn whether registration happened.
    ''' </summary>
    Dim DWG_REGISTERED As Boolean

    ''' <summary>
    ''' Class-level SQL is used by BT수정등록_Click and 도면선택. GRID_DISP and BT도면삭제_Click declare their
    ''' own local SQL, which hides this field.
    ''' </summary>
    Dim SQL As String
    Dim SSQL As String
    Dim i, j As Integer
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' Fills the customer combo boxes for search and editing, and loads the staff list of
    ''' department "기술" into both user-ID boxes. It then selects the first entry of the size and
    ''' type combos, so those lists must already hold items.
    ''' </summary>
    Private Sub frm_도면관리_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call 영업공통모듈.LOAD_거래처(Me.TB_CUST_NAME_검색, False)   '  거래처NAME  로드
        Call 영업공통모듈.LOAD_거래처(Me.CUST_NAME, False)   '  거래처NAME  로드
        Call 영업공통모듈.LOAD_부서명부담당자("기술", Me.TB_USER_ID_검색)
        Call 영업공통모듈.LOAD_부서명부담당자("기술", Me.TB_USER_ID)

        '화면 Clear
        Me.DWG_SIZE.SelectedIndex = 0
        Me.DWG_TYPE.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a filtered SELECT from every non-empty search box, binds the values as OleDb
    ''' parameters, and rebinds the grid to the result. OleDb binds "?" placeholders by position
    ''' only, so each condition must add its parameter in the same order as its text.
    ''' </summary>
    Sub GRID_DISP()
        Dim strTempField As String
        Dim i As Integer = 0
        Dim SQL As String
        Dim SSQL As String
        Dim SQL_PARAMS As New List(Of String)
        SQL = "SELECT * FROM " & TABLE_DWG_WORK_T

        ' cbAND검색 chooses whether all filled conditions must match (and) or any one is enough
        ' (or).
        If Me.cbAND검색.Checked = True Then
            strTempField = " and "
        Else
            strTempField = " or "
        End If

        ' The connector is added only when SSQL already holds a condition, so the first term has
        ' none. For example, with owner "A", project "B" and AND checked, the result is "OWNER
        ' like ? and PROJECT_NAME like ?" with parameters "%A%", "%B%".
        SSQL = ""
        If Me.OWNER_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "OWNER like ? "
            SQL_PARAMS.Add("%" & Me.OWNER_검색.Text & "%")
        End If

        If Me.PROJECT_NAME_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "PROJECT_NAME like ? "
            SQL_PARAMS.Add("%" & Me.PROJECT_NAME_검색.Text & "%")
        End If

        If Me.EQUIP_NO_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "EQUIP_NO like ? "
            SQL_PARAMS.Add("%" & Me.EQUIP_NO_검색.Text & "%")
        End If

        If Me.EQUIP_NAME_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "EQUIP_NAME like ? "
            SQL_PARAMS.Add("%" & Me.EQUIP_NAME_검색.Text & "%")
        End If

        If Me.TB_DWG_NO_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "DWG_NO like ? "
            SQL_PARAMS.Add("%" & Me.TB_DWG_NO_검색.Text & "%")
        End If

        ' This filter reads TB_DWG_NAME, a search box separate from the DWG_NAME edit field filled
        ' by DATA_DISP_.
        If Me.TB_DWG_NAME.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "DWG_NAME like ? "
            SQL_PARAMS.Add("%" & Me.TB_DWG_NAME.Text & "%")
        End If

        If Me.TB_DWG_SPEC_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "DWG_SPEC like ? "
            SQL_PARAMS.Add("%" & Me.TB_DWG_SPEC_검색.Text & "%")
        End If

        If Me.TB_CUST_NAME_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "CUST_NAME like ? "
            SQL_PARAMS.Add("%" & Me.TB_CUST_NAME_검색.Text & "%")
        End If


        If Me.TB_JEPOOM_NO_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "JEPOOM_NO like ? "
            SQL_PARAMS.Add("%" & Me.TB_JEPOOM_NO_검색.Text & "%")
        End If

        If Me.TB_USER_ID_검색.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL &= "USER_ID like ? "
            SQL_PARAMS.Add("%" & Me.TB_USER_ID_검색.Text & "%")
        End If

        ' C_DATE is written as yyMMdd text, so the dates compare as strings. Appending "9" to the
        ' end date lets a partial end match everything that starts with it. For example, "2403"
        ' becomes "24039", and every March day "240301".."240331" is ≤ it. A full "240315" becomes
        ' "2403159", which still includes 240315 itself.
        If Me.TB작성시작일.Text <> "" And Me.TB작성종료일.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            ' The parentheses keep the two date bounds one term when the connector is " or ".
            SSQL = SSQL & "( C_DATE >= ? and  C_DATE <= ? ) "
            SQL_PARAMS.Add(Me.TB작성시작일.Text)
            SQL_PARAMS.Add(Me.TB작성종료일.Text & "9")
        ElseIf Me.TB작성시작일.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL = SSQL & "( C_DATE >= ? ) "
            SQL_PARAMS.Add(Me.TB작성시작일.Text)
        ElseIf Me.TB작성종료일.Text <> "" Then
            If SSQL <> "" Then SSQL &= strTempField
            SSQL = SSQL & "( C_DATE <= ? ) "
            SQL_PARAMS.Add(Me.TB작성종료일.Text & "9")
        End If

        ' With no filter, the default window depends on the day of the month. Before the 10th it
        ' shows everything from the previous month on. Otherwise it shows only the current month.
        If SSQL <> "" Then
            SSQL = " WHERE " & SSQL
        Else
            If Today.Day < 10 Then
                Dim MONTH As Date
                ' AddMonths(-1) rolls January back to December of the previous year, and Mod 100
                ' keeps a two-digit year. In January of year 24 this gives '2312', so rows from
                ' 231201 onward are shown.
                MONTH = Now.AddMonths(-1)
                SSQL = " WHERE C_DATE >= '" & Format(MONTH.Year Mod 100, "00") & Format(MONTH.Month, "00") & "' "
            Else

                ' Matches any C_DATE containing the current yyMM, for example '2403' for March of
                ' year 24.
                SSQL = " WHERE C_DATE like '%" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' "
            End If
        End If

        ' yyMMdd text sorts chronologically, so DESC puts the newest rows first.
        SQL = SQL + SSQL + " ORDER BY C_DATE DESC"

        Dim TABLE_REC As New DataTable
        Dim CMD_SELECT As New OleDbCommand(SQL, SQL_CON())
        ' The "?" name passed to AddWithValue is ignored by OleDb; only the order in SQL_PARAMS
        ' matters.
        For Each SQL_PARAM As String In SQL_PARAMS
            CMD_SELECT.Parameters.AddWithValue("?", SQL_PARAM)
        Next
        Dim adapter = New OleDbDataAdapter(CMD_SELECT)

        TABLE_REC.Locale = CultureInfo.InvariantCulture
        TABLE_REC.Clear()
        adapter.Fill(TABLE_REC)

        ' Headers are renamed after binding. Each Columns("…") lookup needs that column in the
        ' table, because a missing name returns Nothing and setting HeaderText then throws.
        ' Columns not listed here, such as OWNER and PROJECT_NAME, keep their database names as
        ' headers.
        DataGridView.DataSource = TABLE_REC

        DataGridView.Columns("DWG_NO").HeaderText = "도면번호"
        DataGridView.Columns("DWG_NAME").HeaderText = "도면명"
        DataGridView.Columns("DWG_SPEC").HeaderText = "부품규격"
        DataGridView.Columns("DWG_MATERIAL").HeaderText = "부품재질"
        DataGridView.Columns("CUST_NAME").HeaderText = "주문주"
        DataGridView.Columns("DWG_TYPE").HeaderText = "도면구분"
        DataGridView.Columns("JEPOOM_NO").HeaderText = "제번"
        DataGridView.Columns("EST_NO").HeaderText = "견적번호"
        DataGridView.Columns("USER_ID").HeaderText = "작성자"
        DataGridView.Columns("C_DATE").HeaderText = "작성일"
        DataGridView.Columns("U_DATE").HeaderText = "수정일"
        DataGridView.Columns("CHUL_0").HeaderText = "출도개정R0"
        DataGridView.Columns("CHUL_1").HeaderText = "출도개정R1"
        DataGridView.Columns("CHUL_2").HeaderText = "출도개정R2"
        DataGridView.Columns("CHUL_3").HeaderText = "출도개정R3"
        DataGridView.Columns("QTY_0").HeaderText = "출도매수R0"
        DataGridView.Columns("QTY_1").HeaderText = "출도매수R1"
        DataGridView.Columns("QTY_2").HeaderText = "출도매수R2"
        DataGridView.Columns("QTY_3").HeaderText = "출도매수R3"
        DataGridView.Columns("RE_0").HeaderText = "회수R0"
        DataGridView.Columns("RE_1").HeaderText = "회수R1"
        DataGridView.Columns("RE_2").HeaderText = "회수R2"
        DataGridView.Columns("RE_3").HeaderText = "회수R3"
        DataGridView.Columns("HOST_NAME").HeaderText = "작업컴퓨터"
        DataGridView.Columns("DWG_FILE_NAME").HeaderText = "도면화일명"
    End Sub


#Region "버튼 클릭"

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        Call GRID_DISP()
    End Sub

    ''' <summary>
    ''' Copies the visible grid into a new visible Excel workbook. Row 1 holds a title, row 2
    ''' today's date, row 3 the grid headers, and data starts at row 4.
    ''' </summary>
    Private Sub BT엑셀로_Click(sender As Object, e As EventArgs) Handles BT엑셀로.Click
        '=========================================
        '엑셀 파일 연결
        '=========================================
        If Me.DataGridView.RowCount <= 0 Then
            ' Nothing is exported when the grid is empty, so Excel is not started.
            Exit Sub
        End If

        Me.ExcelApp = START_EXCELL()
        Me.ExcelApp.visible = True
        Me.xlBook = Me.ExcelApp.Workbooks.Add()
        Me.mysheet = Me.xlBook.Worksheets(1)

        Dim irow, icol As Integer
        irow = 3
        Me.mysheet.Cells(1, 1).Value = "도면대장"
        Me.mysheet.Cells(2, 1).value = "기준일 : " & Today()

        '======================
        '칼럼 제목.
        '======================
        For icol = 0 To DataGridView.ColumnCount - 1
            ' Excel cells are 1-based, hence icol + 1.
            Me.mysheet.Cells(3, icol + 1).value = DataGridView.Columns(icol).HeaderText
        Next
        '==============================
        '그리드뷰의 Data를 셀로 복사
        '==============================
        For irow = 0 To DataGridView.RowCount - 1
            For icol = 0 To DataGridView.ColumnCount - 1

                ' DBNull cells become empty text. Boolean cells become "O" when True and empty
                ' otherwise. Any other value is written as is.
                If TypeOf DataGridView(icol, irow).Value Is System.DBNull Then
                    ' Grid row 0 lands on sheet row 4, just below the header row 3.
                    Me.mysheet.Cells(irow + 4, icol + 1).Value = ""
                ElseIf TypeOf DataGridView(icol, irow).Value Is Boolean Then
                    If DataGridView(icol, irow).Value = True Then
                        Me.mysheet.Cells(irow + 4, icol + 1).Value = "O"
                    Else
                        Me.mysheet.Cells(irow + 4, icol + 1).Value = ""
                    End If
                Else
                    Me.mysheet.Cells(irow + 4, icol + 1).Value = DataGridView(icol, irow).Value
                End If
            Next
        Next
        ' AutoFit runs after all data is written so the widths fit the longest values.
        mysheet.Cells.EntireColumn.AutoFit()
    End Sub

    ''' <summary>
    ''' Copies one grid row into the edit fields through Grid_Data, matching each field to its
    ''' column name. ROW = -1 means the current row. The routine does nothing when no row is
    ''' current.
    ''' </summary>
    Sub DATA_DISP_(Optional ByVal ROW As Integer = -1)

        If ROW = -1 AndAlso Me.DataGridView.CurrentRow Is Nothing Then Exit Sub
        If ROW = -1 Then ROW = Me.DataGridView.CurrentRow.Index

        Grid_Data(Me.DWG_NO, Me.DataGridView, "DWG_NO", ROW)
        Grid_Data(Me.OWNER_, Me.DataGridView, "OWNER", ROW)
        Grid_Data(Me.PROJECT_NAME, Me.DataGridView, "PROJECT_NAME", ROW)
        Grid_Data(Me.EQUIP_NO, Me.DataGridView, "EQUIP_NO", ROW)
        Grid_Data(Me.EQUIP_NAME, Me.DataGridView, "EQUIP_NAME", ROW)
        Grid_Data(Me.DWG_NAME, Me.DataGridView, "DWG_NAME", ROW)
        Grid_Data(Me.DWG_SPEC, Me.DataGridView, "DWG_SPEC", ROW)
        Grid_Data(Me.DWG_MATERIAL, Me.DataGridView, "DWG_MATERIAL", ROW)
        Grid_Data(Me.CUST_NAME, Me.DataGridView, "CUST_NAME", ROW)
        Grid_Data(Me.DWG_TYPE, Me.DataGridView, "DWG_TYPE", ROW)
        Grid_Data(Me.JEPOOM_NO, Me.DataGridView, "JEPOOM_NO", ROW)
        Grid_Data(Me.EST_NO, Me.DataGridView, "EST_NO", ROW)
        Grid_Data(Me.TB_USER_ID, Me.DataGridView, "USER_ID", ROW)
        Grid_Data(Me.C_DATE, Me.DataGridView, "C_DATE", ROW)
        Grid_Data(Me.CHUL_0, Me.DataGridView, "CHUL_0", ROW)
        Grid_Data(Me.CHUL_1, Me.DataGridView, "CHUL_1", ROW)
        Grid_Data(Me.CHUL_2, Me.DataGridView, "CHUL_2", ROW)
        Grid_Data(Me.CHUL_3, Me.DataGridView, "CHUL_3", ROW)
        Grid_Data(Me.QTY_0, Me.DataGridView, "QTY_0", ROW)
        Grid_Data(Me.QTY_1, Me.DataGridView, "QTY_1", ROW)
        Grid_Data(Me.QTY_2, Me.DataGridView, "QTY_2", ROW)
        Grid_Data(Me.QTY_3, Me.DataGridView, "QTY_3", ROW)
        Grid_Data(Me.RE_0, Me.DataGridView, "RE_0", ROW)
        Grid_Data(Me.RE_1, Me.DataGridView, "RE_1", ROW)
        Grid_Data(Me.RE_2, Me.DataGridView, "RE_2", ROW)
        Grid_Data(Me.RE_3, Me.DataGridView, "RE_3", ROW)
        Grid_Data(Me.DWG_FILE_NAME, Me.DataGridView, "DWG_FILE_NAME", ROW)
    End Sub

    ''' <summary>
    ''' CellEnter, CellClick and CellContentClick all route here, so both mouse clicks and keyboard
    ''' moves refresh the edit fields. DATA_DISP_ reads CurrentRow, not e.RowIndex.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView.CellEnter, DataGridView.CellClick, DataGridView.CellContentClick
        Call DATA_DISP_()
    End Sub

    ''' <summary>
    ''' Opens App_Path_WORK_DWG\&lt;DWG_NO&gt;.DWG with the program Windows associates with the
    ''' file. If the file is missing, it offers to register an existing drawing through 도면선택, which
    ''' copies to this same path.
    ''' </summary>
    Private Sub BT도면열기_Click(sender As Object, e As EventArgs) Handles BT도면열기.Click
        If Me.DataGridView.RowCount < 1 Then
            Exit Sub
        End If
        Dim SSQL As String
        ' DWG_NO here is the edit field that DATA_DISP_ filled from the selected row.
        OPEN_FILENAME = App_Path_WORK_DWG & "\" & Me.DWG_NO.Text & ".DWG"


        If FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists = True Then
            Process.Start(OPEN_FILENAME)
            Call USER_LOGIN_HST("도면대장관리", "도면열기")
        Else
            If MsgBox("도면이 없습니다." & vbCrLf & OPEN_FILENAME & vbCrLf & "기존에 작업하신 도면을 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                도면선택()
                ' The success message depends on DWG_REGISTERED, because 도면선택 can return early on
                ' cancel, on a "No" answer or on an error.
                If DWG_REGISTERED Then MsgBox("정상등록 되었습니다.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Gets a new drawing number from GET_도면번호 for the chosen size and puts it in DWG_NO, which
    ''' also fires DWG_NO_TextChanged. It then inserts a row from the edit fields. The grid is not
    ''' refreshed afterwards.
    ''' </summary>
    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        ' Any run-time error jumps to ERR_PROC, which shows the error number and description. The
        ' Exit Sub before the label keeps the success path from reaching it.
        On Error GoTo ERR_PROC
        Me.DWG_NO.Text = GET_도면번호(Me.DWG_SIZE.Text)
        Dim SQL_Insert As String
        Dim SQL_Val As String
        SQL_Val = ""
        ' INSERT_MAKE grows the column list in SQL_Insert and the value list in SQL_Val side by
        ' side. Only the final call passes True, and the two strings are joined after it.
        SQL_Insert = "INSERT INTO " & TABLE_DWG_WORK_T & " ("
        INSERT_MAKE(SQL_Insert, SQL_Val, "DWG_NO", Me.DWG_NO.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "CUST_NAME", Me.CUST_NAME.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "OWNER", Me.OWNER_.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "PROJECT_NAME", Me.PROJECT_NAME.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "EQUIP_NO", Me.EQUIP_NO.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "EQUIP_NAME", Me.EQUIP_NAME.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "DWG_NAME", Me.DWG_NAME.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "DWG_SPEC", Me.DWG_SPEC.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "DWG_MATERIAL", Me.DWG_MATERIAL.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "DWG_TYPE", Me.DWG_TYPE.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "JEPOOM_NO", Me.JEPOOM_NO.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "EST_NO", Me.EST_NO.Text, False)
        ' USER_ID comes from the logged-in USER_REC, not from the TB_USER_ID box. C_DATE uses the
        ' same yyMMdd text that GRID_DISP filters on.
        INSERT_MAKE(SQL_Insert, SQL_Val, "USER_ID", USER_REC.USER_NAME, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "C_DATE", Now.ToString("yyMMdd"), False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "CHUL_0", Me.CHUL_0.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "CHUL_1", Me.CHUL_1.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "CHUL_2", Me.CHUL_2.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "CHUL_3", Me.CHUL_3.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "QTY_0", Me.QTY_0.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "QTY_1", Me.QTY_1.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "QTY_2", Me.QTY_2.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "QTY_3", Me.QTY_3.Text, False)

        INSERT_MAKE(SQL_Insert, SQL_Val, "RE_0", Me.RE_0.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "RE_1", Me.RE_1.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "RE_2", Me.RE_2.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "RE_3", Me.RE_3.Text, False)
        INSERT_MAKE(SQL_Insert, SQL_Val, "HOST_NAME", Net.Dns.GetHostName(), True)
        SQL_Insert = SQL_Insert & SQL_Val
        Dim CMD_SQL As New OleDbCommand(SQL_Insert, SQL_CON)
        CMD_SQL.ExecuteNonQuery()
        Call USER_LOGIN_HST("도면대장관리", "신규등록")
        MsgBox("도면번호가 신규로 생성되었습니다." & "작성된 도면이 있으면 도면등록으로 등록하세요.")
        Exit Sub

    ERR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Writes the edit fields back into the current grid row, so the grid shows an update without
    ''' querying again. Passing True returns at once. U_DATE, HOST_NAME and DWG_FILE_NAME are not
    ''' written back here.
    ''' </summary>
    Sub REDISP_GRID(Optional ByVal NewRow As Boolean = False)
        If NewRow = True Then Exit Sub
        Dim RE_ROW As Integer
        RE_ROW = Me.DataGridView.CurrentRow.Index
        Grid_Set_Data(Me.DWG_NO, Me.DataGridView, "DWG_NO", RE_ROW)
        Grid_Set_Data(Me.OWNER_, Me.DataGridView, "OWNER", RE_ROW)
        Grid_Set_Data(Me.PROJECT_NAME, Me.DataGridView, "PROJECT_NAME", RE_ROW)
        Grid_Set_Data(Me.EQUIP_NO, Me.DataGridView, "EQUIP_NO", RE_ROW)
        Grid_Set_Data(Me.EQUIP_NAME, Me.DataGridView, "EQUIP_NAME", RE_ROW)
        Grid_Set_Data(Me.DWG_NAME, Me.DataGridView, "DWG_NAME", RE_ROW)
        Grid_Set_Data(Me.DWG_SPEC, Me.DataGridView, "DWG_SPEC", RE_ROW)
        Grid_Set_Data(Me.DWG_MATERIAL, Me.DataGridView, "DWG_MATERIAL", RE_ROW)
        Grid_Set_Data(Me.CUST_NAME, Me.DataGridView, "CUST_NAME", RE_ROW)
        Grid_Set_Data(Me.DWG_TYPE, Me.DataGridView, "DWG_TYPE", RE_ROW)
        Grid_Set_Data(Me.JEPOOM_NO, Me.DataGridView, "JEPOOM_NO", RE_ROW)
        Grid_Set_Data(Me.EST_NO, Me.DataGridView, "EST_NO", RE_ROW)
        Grid_Set_Data(Me.TB_USER_ID, Me.DataGridView, "USER_ID", RE_ROW)
        Grid_Set_Data(Me.C_DATE, Me.DataGridView, "C_DATE", RE_ROW)

        Grid_Set_Data(Me.CHUL_0, Me.DataGridView, "CHUL_0", RE_ROW)
        Grid_Set_Data(Me.CHUL_1, Me.DataGridView, "CHUL_1", RE_ROW)
        Grid_Set_Data(Me.CHUL_2, Me.DataGridView, "CHUL_2", RE_ROW)
        Grid_Set_Data(Me.CHUL_3, Me.DataGridView, "CHUL_3", RE_ROW)

        Grid_Set_Data(Me.QTY_0, Me.DataGridView, "QTY_0", RE_ROW)
        Grid_Set_Data(Me.QTY_1, Me.DataGridView, "QTY_1", RE_ROW)
        Grid_Set_Data(Me.QTY_2, Me.DataGridView, "QTY_2", RE_ROW)
        Grid_Set_Data(Me.QTY_3, Me.DataGridView, "QTY_3", RE_ROW)

        Grid_Set_Data(Me.RE_0, Me.DataGridView, "RE_0", RE_ROW)
        Grid_Set_Data(Me.RE_1, Me.DataGridView, "RE_1", RE_ROW)
        Grid_Set_Data(Me.RE_2, Me.DataGridView, "RE_2", RE_ROW)
        Grid_Set_Data(Me.RE_3, Me.DataGridView, "RE_3", RE_ROW)

        ' Hides the blank entry row at the bottom of the grid.
        Me.DataGridView.AllowUserToAddRows = False
    End Sub


    ''' <summary>
    ''' Rewrites every editable column of the row whose DWG_NO equals the DWG_NO field, and sets
    ''' U_DATE to today. C_DATE is left as it was. DWG_NO is both set and used as the key, so the
    ''' key itself does not change.
    ''' </summary>
    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        On Error GoTo ERR_PROC
        If Me.DataGridView.RowCount <= 0 Then Exit Sub
        SQL = "UPDATE " & TABLE_DWG_WORK_T & " SET "
        UPDATE_MAKE(SQL, "DWG_NO", Me.DWG_NO.Text, False)
        UPDATE_MAKE(SQL, "OWNER", Me.OWNER_.Text, False)
        UPDATE_MAKE(SQL, "PROJECT_NAME", Me.PROJECT_NAME.Text, False)
        UPDATE_MAKE(SQL, "EQUIP_NO", Me.EQUIP_NO.Text, False)
        UPDATE_MAKE(SQL, "EQUIP_NAME", Me.EQUIP_NAME.Text, False)
        UPDATE_MAKE(SQL, "DWG_TYPE", Me.DWG_TYPE.Text, False)
        UPDATE_MAKE(SQL, "DWG_NAME", Me.DWG_NAME.Text, False)
        UPDATE_MAKE(SQL, "DWG_SPEC", Me.DWG_SPEC.Text, False)
        UPDATE_MAKE(SQL, "DWG_MATERIAL", Me.DWG_MATERIAL.Text, False)
        UPDATE_MAKE(SQL, "CUST_NAME", Me.CUST_NAME.Text, False)

        UPDATE_MAKE(SQL, "JEPOOM_NO", Me.JEPOOM_NO.Text, False)
        UPDATE_MAKE(SQL, "EST_NO", Me.EST_NO.Text, False)
        UPDATE_MAKE(SQL, "USER_ID", USER_REC.USER_NAME, False)
        UPDATE_MAKE(SQL, "U_DATE", Now.ToString("yyMMdd"), False)
        UPDATE_MAKE(SQL, "CHUL_0", Me.CHUL_0.Text, False)
        UPDATE_MAKE(SQL, "CHUL_1", Me.CHUL_1.Text, False)
        UPDATE_MAKE(SQL, "CHUL_2", Me.CHUL_2.Text, False)
        UPDATE_MAKE(SQL, "CHUL_3", Me.CHUL_3.Text, False)

        UPDATE_MAKE(SQL, "QTY_0", Me.QTY_0.Text, False)
        UPDATE_MAKE(SQL, "QTY_1", Me.QTY_1.Text, False)
        UPDATE_MAKE(SQL, "QTY_2", Me.QTY_2.Text, False)
        UPDATE_MAKE(SQL, "QTY_3", Me.QTY_3.Text, False)

        UPDATE_MAKE(SQL, "RE_0", Me.RE_0.Text, False)
        UPDATE_MAKE(SQL, "RE_1", Me.RE_1.Text, False)
        UPDATE_MAKE(SQL, "RE_2", Me.RE_2.Text, False)
        UPDATE_MAKE(SQL, "RE_3", Me.RE_3.Text, False)

        UPDATE_MAKE(SQL, "HOST_NAME", Net.Dns.GetHostName, True)
        ' The DWG_NO value added below is the only parameter on this command, so it binds to this
        ' placeholder.
        SQL = SQL & " WHERE DWG_NO = ?  "

        Dim CMD_SQL As New OleDbCommand(SQL, SQL_CON)
        CMD_SQL.Parameters.AddWithValue("?", Me.DWG_NO.Text)
        ' ExecuteNonQuery returns the number of affected rows. Zero means no row has this number,
        ' so the grid is left untouched.
        If CMD_SQL.ExecuteNonQuery() = 0 Then
            MsgBox("수정할 도면이 없습니다.")
            Exit Sub
        End If
        MsgBox("정상등록 되었습니다.")
        Call USER_LOGIN_HST("도면대장관리", "DB수정")
        Call REDISP_GRID()
        Exit Sub
    ERR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Clears every text and combo field inside the edit panel SplitContainer1.Panel2.
    ''' </summary>
    Private Sub 화면정리_Click(sender As Object, e As EventArgs)
        Call 화면정리_FORM(Me.SplitContainer1.Panel2)
    End Sub

#End Region

#Region "화면초기화"
    ''' <summary>
    ''' Walks the control tree. Any control that has children is recursed into instead of being
    ''' cleared, and leaf TextBoxes and ComboBoxes get empty text.
    ''' </summary>
    Sub 화면정리_FORM(Parent As Control)
        Dim sTNAME, sCNAME As String
        Dim ctrl As Control
        For Each ctrl In Parent.Controls
            sCNAME = UCase(ctrl.Name)
            If ctrl.Controls.Count > 0 Then
                화면정리_FORM(ctrl)
            ElseIf TypeOf ctrl Is System.Windows.Forms.TextBox Then
                Dim txt As TextBox = ctrl
                txt.Text = ""
            ElseIf TypeOf ctrl Is System.Windows.Forms.ComboBox Then
                Dim txt As ComboBox = ctrl
                txt.Text = ""
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Selects existing text on focus, so typing replaces the whole value. sender is assigned to a
    ''' TextBox variable, so every control in this Handles list must be a TextBox.
    ''' </summary>
    Private Sub TB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DWG_NO.GotFocus, OWNER_.GotFocus, PROJECT_NAME.GotFocus, EQUIP_NO.GotFocus, EQUIP_NAME.GotFocus, _
        DWG_SPEC.GotFocus, DWG_MATERIAL.GotFocus, JEPOOM_NO.GotFocus, EST_NO.GotFocus, CHUL_0.GotFocus, CHUL_1.GotFocus, CHUL_2.GotFocus, CHUL_3.GotFocus, _
        QTY_0.GotFocus, QTY_1.GotFocus, QTY_2.GotFocus, QTY_3.GotFocus, RE_0.GotFocus, RE_1.GotFocus, RE_2.GotFocus, RE_3.GotFocus

        Dim TB As TextBox = sender
        If TB.Text <> "" Then TB.SelectAll()
    End Sub
    ''' <summary>
    ''' Deletes the row with the highest DWG_NO, taken as the first row of a descending text sort.
    ''' Only the database row is removed; any file in App_Path_WORK_DWG stays. The grid is then
    ''' reloaded through GRID_DISP.
    ''' </summary>
    Private Sub BT도면삭제_Click(sender As Object, e As EventArgs) Handles BT도면삭제.Click
        If MsgBox("마지막 도면을 삭제하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim LAST_CODE As String
        Dim SQL As String

        ' The error trap is set only after the confirmation, so answering No exits before any
        ' database work.
        On Error GoTo ERR_PROC

        SQL = "SELECT  DWG_NO FROM " & TABLE_DWG_WORK_T & "  order by DWG_NO desc"
        Dim CMD_SQL As New OleDbCommand(SQL, SQL_CON)
        Dim REAL As OleDbDataReader = CMD_SQL.ExecuteReader
        If REAL.Read Then
            LAST_CODE = REAL.GetValue(0)
        Else
            LAST_CODE = ""
        End If
        ' The reader is closed before the DELETE command is built and run.
        REAL.Close()

        ' An empty table leaves LAST_CODE empty, and the routine returns without deleting or
        ' showing a message.
        If LAST_CODE = "" Then Exit Sub

        SQL = "DELETE FROM " & TABLE_DWG_WORK_T & " WHERE DWG_NO = ?"

        CMD_SQL = New OleDbCommand(SQL, SQL_CON)
        CMD_SQL.Parameters.AddWithValue("?", LAST_CODE)
        CMD_SQL.ExecuteNonQuery()

        MsgBox("마지막 도면이 삭제되었습니다")
        Call USER_LOGIN_HST("도면대장관리", "마지막 도면삭제")
        Call GRID_DISP()
        Exit Sub
ERR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub



    ''' <summary>
    ''' Pressing Enter in any search box runs the same search as the search button.
    ''' </summary>
    Private Sub TB거래처_검색_KeyUp(sender As Object, e As KeyEventArgs) Handles TB_DWG_NO_검색.KeyUp, TB_CUST_NAME_검색.KeyUp, TB_DWG_SPEC_검색.KeyUp, TB_JEPOOM_NO_검색.KeyUp, EQUIP_NO_검색.KeyUp, EQUIP_NAME_검색.KeyUp, PROJECT_NAME_검색.KeyUp, OWNER_검색.KeyUp, TB_DWG_NAME.KeyUp, TB_USER_ID_검색.KeyUp, TB작성시작일.KeyUp, TB작성종료일.KeyUp
        If e.KeyCode = Keys.Enter Then
            GRID_DISP()
        End If
    End Sub


    Private Sub DWG_NO_TextChanged(sender As Object, e As EventArgs) Handles DWG_NO.TextChanged
        ' The size combo takes the first character of the drawing number, so it follows whichever
        ' number is shown. The length check keeps Substring from failing when the field is empty.
        If Me.DWG_NO.Text.Length > 0 Then Me.DWG_SIZE.Text = Me.DWG_NO.Text.Substring(0, 1)
    End Sub

    ''' <summary>
    ''' Lets the user pick a .dwg file and copies it to App_Path_WORK_DWG\&lt;DWG_NO&gt;.DWG. It
    ''' then records that file name in DWG_FILE_NAME for the same DWG_NO, both in the database and
    ''' in the grid.
    ''' </summary>
    Sub 도면선택()
        ' Reset before the error trap, so cancel, a "No" answer and any error all leave this
        ' False.
        DWG_REGISTERED = False
        On Error GoTo ERR_PROC
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"
        ' Pre-filling "*.dwg" makes the dialog open with .dwg as its file pattern.
        OpenFileDialog1.FileName = "*.dwg"

        Dim SSQL As String
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists = True Then
                OPEN_FILENAME = OpenFileDialog1.FileName
                SAVE_FILENAME = App_Path_WORK_DWG & "\" & Me.DWG_NO.Text & ".DWG"

                ' An existing target is overwritten only after the user confirms. Answering No
                ' exits with DWG_REGISTERED still False.
                If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
                    If MsgBox("기존에 도면이 있습니다." & vbCrLf & "삭제후 도면을 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                ' The overwrite flag is True because replacing an existing file was already
                ' confirmed above; without it CopyFile throws on an existing target.
                FileIO.FileSystem.CopyFile(OPEN_FILENAME, SAVE_FILENAME, True)

                SQL = "UPDATE " & TABLE_DWG_WORK_T & " SET "
                ' Only one column is set, so this single call is also the last one and passes
                ' True.
                UPDATE_MAKE(SQL, "DWG_FILE_NAME", Me.DWG_NO.Text & ".DWG", True)
                SQL = SQL & " WHERE DWG_NO = ?  "
                Dim CMD_SQL As New OleDbCommand(SQL, SQL_CON)
                CMD_SQL.Parameters.AddWithValue("?", Me.DWG_NO.Text)
                CMD_SQL.ExecuteNonQuery()
                ' Updates the grid cell with the new file name so the list matches the database
                ' without querying again.
                Call Grid_Set_Data(Me.DWG_NO.Text & ".DWG", Me.DataGridView, "DWG_FILE_NAME", -1)
                Call Grid_Data(Me.DWG_FILE_NAME.Text, Me.DataGridView, "DWG_FILE_NAME", -1)
                Call USER_LOGIN_HST("도면대장관리", "도면등록")
                DWG_REGISTERED = True
            End If
        End If
        Exit Sub
ERR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub TB도면선택_Click(sender As Object, e As EventArgs)
        Call 도면선택()
    End Sub

    ''' <summary>
    ''' Registers a drawing file for the number currently shown in DWG_NO, the same way BT도면열기_Click
    ''' does when the file is missing.
    ''' </summary>
    Private Sub BT_DWG_SAVE_Click(sender As Object, e As EventArgs) Handles BT_DWG_SAVE.Click
        Call 도면선택()
    End Sub


End Class
