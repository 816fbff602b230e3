' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder (Mono does not implement
' OleDb): Fill into a DataTable or DataSet runs the select command on SQLite (System.Data.Common's
' DbDataAdapter does the filling); Update writes each changed row through the command the builder
' makes for it.
Imports System.Data.Common
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            MyBase.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return MyBase.SelectCommand
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as EventHandler(Of RowUpdatingEventArgs), where OleDbDataAdapter declares
        ''' OleDbRowUpdatingEventHandler with OleDbRowUpdatingEventArgs.
        ''' </summary>
        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub

    End Class

    Public Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            DataAdapter = adapter
        End Sub

        ''' <summary>
        ''' Empty here, so parameters get no type, size or precision from the schema as
        ''' OleDbCommandBuilder gives them.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal row As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            AddHandler CType(adapter, OleDbDataAdapter).RowUpdating, AddressOf RowUpdating
        End Sub

        ''' <summary>
        ''' The INSERT, UPDATE or DELETE of one row on the table the select reads; a changed or
        ''' deleted row is found by its original values (the first such row, as tables may lack a key).
        ''' </summary>
        Private Sub RowUpdating(ByVal sender As Object, ByVal e As RowUpdatingEventArgs)
            If e.Command IsNot Nothing Then Exit Sub
            Dim SEL As OleDbCommand = CType(sender, OleDbDataAdapter).SelectCommand
            Dim TABLE As String = Regex.Match(SEL.CommandText, "\bFROM\s+(\S+)", RegexOptions.IgnoreCase).Groups(1).Value
            Dim COLS As New List(Of String), MARKS As New List(Of String), SETS As New List(Of String), MATCH As New List(Of String)
            For Each C As DataColumn In e.Row.Table.Columns
                COLS.Add("[" & C.ColumnName & "]") : MARKS.Add("?") : SETS.Add("[" & C.ColumnName & "] = ?") : MATCH.Add("[" & C.ColumnName & "] IS ?")
            Next
            ' OleDbCommandBuilder refuses UPDATE and DELETE unless the select returns key column
            ' information, but this stub builds them for any table.
            Dim WHERE_ As String = " WHERE rowid = (SELECT rowid FROM " & TABLE & " WHERE " & String.Join(" AND ", MATCH) & " LIMIT 1)"
            Dim CMD As New OleDbCommand("", SEL.Connection)
            Select Case e.StatementType
                Case StatementType.Insert : CMD.CommandText = "INSERT INTO " & TABLE & " (" & String.Join(", ", COLS) & ") VALUES (" & String.Join(", ", MARKS) & ")"
                Case StatementType.Update : CMD.CommandText = "UPDATE " & TABLE & " SET " & String.Join(", ", SETS) & WHERE_
                Case StatementType.Delete : CMD.CommandText = "DELETE FROM " & TABLE & WHERE_
                Case Else : Exit Sub
            End Select
            If e.StatementType <> StatementType.Delete Then
                For Each C As DataColumn In e.Row.Table.Columns : CMD.Parameters.AddWithValue("?", e.Row(C, DataRowVersion.Current)) : Next
            End If
            If e.StatementType <> StatementType.Insert Then
                For Each C As DataColumn In e.Row.Table.Columns : CMD.Parameters.AddWithValue("?", e.Row(C, DataRowVersion.Original)) : Next
            End If
            e.Command = CMD
        End Sub

    End Class

End Namespace
