Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class frm_DWG_WORK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On load, the upload control is created only if none exists yet, so it is reused if the form
    ''' loads again. Both customer combo boxes (search and entry) are filled. The file and DB flags
    ''' are reset. Part-drawing suffixes are placed in slots 1 through 10 of 부품도면명; slot 0 is left
    ''' untouched here.
    ''' </summary>
    Private Sub frm_도면관리_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If My_UPLOAD_FILE Is Nothing Then My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "제작도면", TB도면번호, TBREVISION, "")

        '=======================================================================
        '                     사업장 및 담당자 및 거래처 콤보상자에 LOAD
        '=======================================================================
        Call LOAD_거래처(TB거래처_검색, False)
        Call LOAD_거래처(TB거래처, False)

        '=======================================================================
        '                        기본설정  및 초기화
        '=======================================================================
        FILE_CHK = False
        DB_LOAD = False

        부품도면명(1) = "C"
        부품도면명(2) = "W"
        부품도면명(3) = "S"
        부품도면명(4) = "B"
        부품도면명(5) = "M"
        부품도면명(6) = "MB"
        부품도면명(7) = "1"
        부품도면명(8) = "2"
        부품도면명(9) = "3"
        부품도면명(10) = "4"


        '************************************************************************
        '*                      콤보상자에 리스트 INSERT
        '************************************************************************
        Call LIST_INSERT()

        TB거래처_검색.Focus()
    End Sub
    ''' <summary>
    ''' Builds a parameterized SELECT from every search box that has text and binds the result to
    ''' the grid. It then clears the per-drawing selection state so no earlier pick carries over.
    ''' </summary>
    Public Sub GRID_DISP()
        Dim I As Integer
        Dim SQLSTR As String
        Dim ADAPTER As DbDataAdapter
        Dim DATASET As DataTable

        Dim OKK As Integer = 0
        Dim I검색CON As String
        Dim PARAMS As New List(Of String)

        ' SELECT_STR supplies the column list and source; only the WHERE and ORDER BY clauses are
        ' added here.
        SQLSTR = SELECT_STR


        ' The checkbox picks one joiner for all conditions, so filters cannot mix AND and OR
        ' within one search.
        If cbAND검색.Checked = True Then
            I검색CON = " and "
        Else
            I검색CON = " or "
        End If


        Dim Fstr As String


        Dim condition As String = ""

        ' OKK counts the conditions added so far, so the joiner goes only between conditions,
        ' never before the first. Each "?" is matched by one PARAMS entry added in the same order,
        ' because OleDb binds parameters by position, not by name.
        If TB거래처_검색.Text <> "" Then
            Fstr = "[거래처] like ? "
            PARAMS.Add("%" & TB거래처_검색.Text & "%")
            condition = Fstr
            OKK = OKK + 1
        End If

        If TB도면번호검색.Text <> "" Then
            Fstr = "[도면번호] like ? "
            PARAMS.Add("%" & TB도면번호검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB_주문서번호.Text <> "" Then
            Fstr = "[주문서번호] like ? "
            PARAMS.Add("%" & TB_주문서번호.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB모델검색.Text <> "" Then
            Fstr = "[모델] like ? "
            PARAMS.Add("%" & TB모델검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB규격검색.Text <> "" Then
            Fstr = "[규격] like ? "
            PARAMS.Add("%" & TB규격검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB비고_검색.Text <> "" Then
            ' The remark search checks three columns, so the same pattern is added three times to
            ' fill the three placeholders in order.
            Fstr = "( [비고1] like ? or [비고2] like ? or [비고3] like ? )"
            PARAMS.Add("%" & TB비고_검색.Text & "%")
            PARAMS.Add("%" & TB비고_검색.Text & "%")
            PARAMS.Add("%" & TB비고_검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB풍량검색.Text <> "" Then
            Fstr = "[풍량] like ? "
            PARAMS.Add("%" & TB풍량검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        If TB정압검색.Text <> "" Then
            Fstr = "[정압] like ?  "
            PARAMS.Add("%" & TB정압검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If
        ' Both dates give a closed range, and either date alone gives a one-sided bound. A "9" is
        ' appended to the end date. When the column compares as text, a stored value that begins
        ' with the entered date, such as one with a time after it, then still sorts at or below
        ' the bound.
        If (TB작성시작일.Text <> "") And (TB작성종료일.Text <> "") Then
            Fstr = "( [작성일] >= ? and  [작성일] <= ? ) "
            PARAMS.Add(TB작성시작일.Text)
            PARAMS.Add(TB작성종료일.Text & "9")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        ElseIf TB작성시작일.Text <> "" Then
            Fstr = "( [작성일] >= ? ) "
            PARAMS.Add(TB작성시작일.Text)
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        ElseIf TB작성종료일.Text <> "" Then
            Fstr = "( [작성일] <= ? ) "
            PARAMS.Add(TB작성종료일.Text & "9")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If

        ' Horsepower is an exact match with no wildcards, unlike the text filters.
        If TB마력검색.Text <> "" Then
            Fstr = "[HP] = ?  "
            PARAMS.Add(TB마력검색.Text)
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If

        If TBPROJECT검색.Text <> "" Then
            Fstr = "[PROJECT] LIKE ?  "
            PARAMS.Add("%" & TBPROJECT검색.Text & "%")
            If OKK > 0 Then condition = condition & I검색CON
            condition = condition & Fstr
            OKK = OKK + 1
        End If

        ' With no filters, a default limit applies. On 5 March 2024, 기준일 falls in February, so
        ' rows with 도면번호 >= '2402' are returned. From day 10 onward, only numbers containing
        ' '2403' are returned.
        If OKK > 0 Then
            condition = " WHERE " & condition
        ElseIf Today().Day < 10 Then
            Dim 기준일 As Date = Now.AddMonths(-1)
            condition = " WHERE [도면번호] >= '" & Format(기준일.Year Mod 100, "00") & Format(기준일.Month, "00") & "' "
        Else
            condition = " WHERE [도면번호] like '%" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' "
        End If

        ' A date filter sorts rows ascending by drawing number and revision. Otherwise the highest
        ' drawing numbers come first.
        If (TB작성시작일.Text <> "") Or (TB작성종료일.Text <> "") Then
            SQLSTR = SQLSTR & condition & " ORDER BY [도면번호], [REVISION]"
        Else
            SQLSTR = SQLSTR & condition & " ORDER BY [도면번호] DESC, [REVISION] DESC "
        End If


        DATASET = New DataTable
        ' Values are added in the order PARAMS was built, which keeps them lined up with the
        ' placeholders in SQLSTR.
        ADAPTER = New OleDbDataAdapter(SQLSTR, SQL_CON)
        For Each PARAM_VALUE As String In PARAMS
            CType(ADAPTER, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", PARAM_VALUE)
        Next
        '-------------------------------------------------------------------------------
        DATASET.Locale = System.Globalization.CultureInfo.InvariantCulture
        '-------------------------------------------------------------------------------

        DATASET.Clear()
        ADAPTER.Fill(DATASET)
        Me.DataGridView.DataSource = DATASET

        ' Adding a revision needs an existing row to build from, so the button is enabled only
        ' when the result has rows.
        If DataGridView.RowCount >= 1 Then
            REVISION_ADD_SAVE.Enabled = True
        Else
            REVISION_ADD_SAVE.Enabled = False
        End If


        ' All 11 part-drawing slots (0–10) are cleared, together with the drawing text and file
        ' flag, because the grid now holds a new result.
        For I = 0 To 10
            부품도면(I) = ""
        Next
        TB거래처.Focus()
        TB도면.Text = ""
        FILE_CHK = False


    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        ' The search button re-runs the query with the current filter boxes.
        Call GRID_DISP()
    End Sub

    ''' <summary>
    ''' Copies the grid into a new visible Excel workbook. Row 1 holds the title, row 2 holds
    ''' today's date, row 3 holds the column headers, and data starts at row 4.
    ''' </summary>
    Private Sub BT엑셀로_Click(sender As System.Object, e As System.EventArgs) Handles BT엑셀로.Click
        If Me.DataGridView.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        Dim H, I, J As Integer

        H = 3

        mysheet.Cells(1, 1).Value = "도면대장"
        mysheet.Cells(2, 1).Value = "기준일 : " & Today()

        For I = 0 To Me.DataGridView.ColumnCount - 1
            ' Headers use each column's DataPropertyName, which is the bound field name, rather
            ' than the displayed header text.
            mysheet.Cells(3, I + 1).Value = Me.DataGridView.Columns(I).DataPropertyName
        Next I


        ' Sheet rows are offset by H+1, so grid row J=0 lands on sheet row 4. Null cells become
        ' blank, True becomes "O" and False becomes blank, and every other value is copied
        ' unchanged.
        For J = 0 To Me.DataGridView.RowCount - 1
            For I = 0 To Me.DataGridView.ColumnCount - 1
                If TypeOf Me.DataGridView.Item(I, J).Value Is DBNull Then
                    mysheet.Cells(H + 1 + J, I + 1).Value = ""
                ElseIf TypeOf Me.DataGridView.Item(I, J).Value Is Boolean Then
                    If Me.DataGridView.Item(I, J).Value = True Then
                        mysheet.Cells(H + 1 + J, I + 1).Value = "O"
                    Else
                        mysheet.Cells(H + 1 + J, I + 1).Value = ""
                    End If
                Else
                    mysheet.Cells(H + 1 + J, I + 1).Value = Me.DataGridView.Item(I, J).Value
                End If
            Next I
        Next J

        ' Columns are sized to fit after all values are written, so the widths reflect the full
        ' data.
        mysheet.Cells.EntireColumn.AutoFit()

    End Sub


End Class
