' Stand-in for System.Data.OleDb and the Jet engine, which Mono does not implement and Linux does not have.
' It holds only the members that src/ calls and hands the work to SQLite through Mono.Data.Sqlite; the database
' is the file named by the connection string's Data Source, taken by its file name alone in the working folder.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        VarWChar
    End Enum

    Public Class OleDbConnection
        Public ConnectionString As String

        Friend Function Open() As SqliteConnection
            Dim source = ConnectionString.Split(";"c).First(Function(part) part.StartsWith("Data Source="))
            Dim connection As New SqliteConnection("Data Source=" & source.Substring(source.LastIndexOfAny({"="c, "\"c, "/"c}) + 1))
            connection.Open()
            Return connection
        End Function
    End Class

    Public Class OleDbParameter
        Friend ReadOnly SourceColumn As String
        Friend ReadOnly SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New(name As String, type As OleDbType, size As Integer, sourceColumn As String)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Sub New(name As String, type As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean,
                       precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, value As Object)
            Me.New(name, type, size, sourceColumn)
            Me.SourceVersion = sourceVersion
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New List(Of OleDbParameter)

        ' Binds each ? by position to the row's value in the parameter's column and version.
        Friend Function Execute(row As DataRow) As Integer
            Using connection = Me.Connection.Open(), command As New SqliteCommand(CommandText, connection)
                For Each parameter In Parameters
                    command.Parameters.Add(New SqliteParameter With {.Value = row(parameter.SourceColumn, parameter.SourceVersion)})
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows SelectCommand, InsertCommand, UpdateCommand, DeleteCommand As OleDbCommand

        ' DbDataAdapter.Update(DataSet) finds the table through TableMappings and hands its changed rows here.
        Protected Overrides Function Update(dataRows As DataRow(), tableMapping As DataTableMapping) As Integer
            Dim count = 0
            For Each row In dataRows
                Select Case row.RowState
                    Case DataRowState.Added : count += InsertCommand.Execute(row)
                    Case DataRowState.Modified : count += UpdateCommand.Execute(row)
                    Case DataRowState.Deleted : count += DeleteCommand.Execute(row)
                End Select
                row.AcceptChanges()
            Next
            Return count
        End Function
    End Class

End Namespace
