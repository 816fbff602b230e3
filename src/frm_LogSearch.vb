' Shows login log records from TABLE_SYSTEM_USER_LOGIN_T. On load, the two drop-downs are filled
' with the distinct log types and user IDs found in that table. A search builds a WHERE clause
' from whichever fields are filled, joining them with AND or OR. The matching rows are then loaded
' into a DataTable that backs the grid, and that grid is what the export button hands on.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Data.Common

Public Class frm_LogSearch

    Private Sub frm_LogSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call COMBO_BOX_DISP()

    End Sub

    ''' <summary>
    ''' Each reader is closed before the next command runs on the shared SQL_CON, and ExecuteReader
    ''' needs that connection already open; clearing Items first keeps repeated calls from
    ''' duplicating entries.
    ''' </summary>
    Public Sub COMBO_BOX_DISP()


        Dim oledb As OleDbDataReader
        Dim SQLa As String

        Dim SQLCmd As OleDbCommand
        Dim recData As String
        SQLa = "SELECT DISTINCT LOG_TYPE FROM " & TABLE_SYSTEM_USER_LOGIN_T
        SQLCmd = New OleDbCommand(SQLa, SQL_CON)

        oledb = SQLCmd.ExecuteReader()
        LOG_TYPE.Items.Clear()
        While oledb.Read
            Call DATA_READ_DB(oledb, "LOG_TYPE", recData)
            LOG_TYPE.Items.Add(recData)
        End While
        oledb.Close()

        SQLa = "SELECT DISTINCT USER_ID FROM " & TABLE_SYSTEM_USER_LOGIN_T
        SQLCmd = New OleDbCommand(SQLa, SQL_CON)

        oledb = SQLCmd.ExecuteReader()
        USER_ID.Items.Clear()
        While oledb.Read
            Call DATA_READ_DB(oledb, "USER_ID", recData)
            USER_ID.Items.Add(recData)
        End While
        oledb.Close()


    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        Dim sqlString As String
        Dim sqlWhere As String
        Dim AND_OR As String
        Dim sqlParams As New List(Of String)

        ' The correlated subquery looks up user_name in SYSTEM_USER_T for each row's user_id.
        sqlString = "SELECT LOG_DATE,USER_ID,(select user_name from SYSTEM_USER_T where SYSTEM_USER_LOGIN_T.user_id = user_id ) as user_name, HOST_NAME,LOG_TYPE,REMARK FROM " & TABLE_SYSTEM_USER_LOGIN_T

        sqlWhere = ""

        If cbAND검색.Checked = True Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        ' A connector is added only when sqlWhere already holds a condition, so the first
        ' condition never starts with AND or OR; the % on both sides makes this a substring match,
        ' e.g. "adm" matches "sysadmin".
        If LOG_TYPE.Text <> "" Then
            If sqlWhere <> "" Then
                sqlWhere = sqlWhere & AND_OR
            End If
            sqlWhere = sqlWhere & " LOG_TYPE LIKE ? "
            ' OleDb binds ? placeholders by position, so values must be added in the same order
            ' their placeholders appear.
            sqlParams.Add("%" & LOG_TYPE.Text & "%")
        End If

        If USER_ID.Text <> "" Then
            If sqlWhere <> "" Then
                sqlWhere = sqlWhere & AND_OR
            End If
            sqlWhere = sqlWhere & " USER_ID LIKE ? "
            sqlParams.Add("%" & USER_ID.Text & "%")
        End If

        If TB시작일.Text <> "" And TB종료일.Text <> "" Then
            If sqlWhere <> "" Then
                sqlWhere = sqlWhere & AND_OR
            End If
            sqlWhere = sqlWhere & "( LOG_DATE >= ? and " & " LOG_DATE <= ? ) "
            sqlParams.Add(TB시작일.Text)
            ' Appending "9" widens the upper bound when compared as text: "20240131" becomes
            ' "202401319", which still ranks above "20240131235959".
            sqlParams.Add(TB종료일.Text & "9")
        ElseIf TB시작일.Text <> "" Then
            If sqlWhere <> "" Then
                sqlWhere = sqlWhere & AND_OR
            End If
            sqlWhere = sqlWhere & "( LOG_DATE >= ? ) "
            sqlParams.Add(TB시작일.Text)
        ElseIf TB종료일.Text <> "" Then
            If sqlWhere <> "" Then
                sqlWhere = sqlWhere & AND_OR
            End If
            sqlWhere = sqlWhere & "( LOG_DATE <= ? ) "
            sqlParams.Add(TB종료일.Text & "9")
        End If

        If sqlWhere <> "" Then
            sqlWhere = " WHERE " & sqlWhere
        Else
            ' With no filter, only a lower bound of the current year and month is applied.
            sqlWhere = " WHERE ( LOG_DATE >= '" & Format(Now, "yyyyMM") & "' ) "
        End If

        ' Newest entries come first, with ties ordered by user and then log type.
        sqlString = sqlString & sqlWhere & " ORDER BY LOG_DATE desc, USER_ID, LOG_TYPE "

        Dim sqlData As DataTable
        sqlData = New DataTable
        Dim da As DbDataAdapter
        Dim oleDa As OleDbDataAdapter

        sqlData = New DataTable
        ' Fill opens and closes the connection itself if it is closed.
        oleDa = New OleDbDataAdapter(sqlString, SQL_CON)
        For Each paramValue As String In sqlParams
            oleDa.SelectCommand.Parameters.AddWithValue("?", paramValue)
        Next
        da = oleDa
        sqlData.Locale = CultureInfo.InvariantCulture
        sqlData.Clear()
        da.Fill(sqlData)
        DataGridView.DataSource = sqlData

    End Sub

    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click

        TOEXCELL_GRID(DataGridView)
    End Sub

End Class
