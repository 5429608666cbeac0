' Stand-in for System.Data.OleDb with the Jet (Access) engine, which Mono leaves unimplemented:
' the connection, command, parameter and adapter classes the forms create, with only the members
' they use, handing on to SQLite through Mono.Data.Sqlite. Jet's ? parameters and [bracketed]
' names work as they are in SQLite. The connection's Data Source is opened as a SQLite file; when
' the file is missing it is made from the script beside it (DATA\DraneVo.sql for DATA\DraneVo.mdb).
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public ConnectionString As String

        Friend Function OpenSqlite() As Mono.Data.Sqlite.SqliteConnection
            Dim cs As New System.Data.Common.DbConnectionStringBuilder()
            cs.ConnectionString = ConnectionString
            Dim file As String = CStr(cs("Data Source")).Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Dim made As Boolean = Not System.IO.File.Exists(file)
            Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            cn.Open()
            If made Then
                Using tr As System.Data.Common.DbTransaction = cn.BeginTransaction(), _
                      cmd As New Mono.Data.Sqlite.SqliteCommand(System.IO.File.ReadAllText(System.IO.Path.ChangeExtension(file, ".sql")), cn)
                    cmd.ExecuteNonQuery()
                    tr.Commit()
                End Using
            End If
            Return cn
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbParameterCollection
        Inherits System.Collections.Generic.List(Of OleDbParameter)
    End Class

    ' A parameter takes the value of its SourceColumn in the row being saved, in its SourceVersion
    ' (Original for a deleted row); parameters bind to the ? marks in order.
    Public Class OleDbParameter
        Public SourceColumn As String
        Public SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits System.Data.Common.DbDataAdapter

        Public Shadows SelectCommand, InsertCommand, UpdateCommand, DeleteCommand As OleDbCommand

        ' Fill(dataSet, srcTable) comes here: SelectCommand's rows are loaded through the table
        ' mappings.
        Protected Overrides Function Fill(ByVal dataSet As DataSet, ByVal startRecord As Integer, ByVal maxRecords As Integer, ByVal srcTable As String, ByVal command As IDbCommand, ByVal behavior As CommandBehavior) As Integer
            Using cn As Mono.Data.Sqlite.SqliteConnection = SelectCommand.Connection.OpenSqlite(), _
                  sq As New Mono.Data.Sqlite.SqliteCommand(SelectCommand.CommandText, cn), rd As IDataReader = sq.ExecuteReader()
                Return Fill(dataSet, srcTable, rd, startRecord, maxRecords)
            End Using
        End Function

        ' Update(dataSet, srcTable) comes here with the table's rows: each added, changed or
        ' deleted row runs the Insert, Update or Delete command. A command that touches no record
        ' is a concurrency violation, as with Jet. A new row takes the autonumber SQLite gave it.
        Protected Overrides Function Update(ByVal dataRows() As DataRow, ByVal tableMapping As System.Data.Common.DataTableMapping) As Integer
            Dim count As Integer = 0
            Dim cn As Mono.Data.Sqlite.SqliteConnection = Nothing
            Try
                For Each row As DataRow In dataRows
                    Dim cmd As OleDbCommand
                    Select Case row.RowState
                        Case DataRowState.Added
                            cmd = InsertCommand
                        Case DataRowState.Modified
                            cmd = UpdateCommand
                        Case DataRowState.Deleted
                            cmd = DeleteCommand
                        Case Else
                            Continue For
                    End Select
                    If cmd Is Nothing Then Throw New InvalidOperationException("Update has no command for a row in state " & row.RowState.ToString() & ".")
                    If cn Is Nothing Then cn = cmd.Connection.OpenSqlite()
                    Using sq As New Mono.Data.Sqlite.SqliteCommand(cmd.CommandText, cn)
                        For Each p As OleDbParameter In cmd.Parameters
                            Dim version As DataRowVersion = p.SourceVersion
                            If row.RowState = DataRowState.Deleted Then version = DataRowVersion.Original
                            sq.Parameters.AddWithValue(Nothing, row(tableMapping.GetColumnMappingBySchemaAction(p.SourceColumn, MissingMappingAction.Passthrough).DataSetColumn, version))
                        Next
                        If sq.ExecuteNonQuery() = 0 Then Throw New DBConcurrencyException("Concurrency violation: the command affected 0 records.", Nothing, New DataRow() {row})
                        If row.RowState = DataRowState.Added Then
                            sq.CommandText = "SELECT last_insert_rowid()"
                            sq.Parameters.Clear()
                            For Each c As DataColumn In row.Table.Columns
                                If c.AutoIncrement Then row(c) = sq.ExecuteScalar()
                            Next
                        End If
                    End Using
                    row.AcceptChanges()
                    count += 1
                Next
            Finally
                If cn IsNot Nothing Then cn.Dispose()
            End Try
            Return count
        End Function
    End Class

End Namespace
