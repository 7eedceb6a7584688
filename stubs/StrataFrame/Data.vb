' Stand-in for the StrataFrame framework's data layer, written from TicketsFabrica's calls.
' It also replaces SQL Server: each data source is a SQLite file, reached through the
' Mono.Data.Sqlite provider that Mono registers under that name.
Namespace Data

    ''' <summary>
    ''' The data sources that business objects reach through their DataSourceKey.
    ''' </summary>
    Public NotInheritable Class DataLayer

        Private Shared ReadOnly _DataSources As New Dictionary(Of String, SqlServerReplacement)

        Private Sub New()
        End Sub

        Public Shared Sub AddDataSource(ByVal key As String, ByVal providerName As String, ByVal connectionString As String)
            _DataSources(key) = New SqlServerReplacement(providerName, connectionString)
        End Sub

        Friend Shared Function GetDataSource(ByVal key As String) As SqlServerReplacement
            Dim source As SqlServerReplacement = Nothing
            If Not _DataSources.TryGetValue(If(key, ""), source) Then
                Throw New InvalidOperationException("No data source is registered under the key '" & key & "'.")
            End If
            Return source
        End Function

    End Class

    ''' <summary>
    ''' Runs the program's T-SQL on a SQLite file. TOP n becomes LIMIT n; brackets and @parameters
    ''' SQLite takes as they are. The file is attached again under each schema name that the business
    ''' objects use, so dbo.x, RENTELIO.x and a bare x all reach the one table.
    ''' </summary>
    Friend Class SqlServerReplacement

        Private Shared ReadOnly SchemaNames As String() = {"dbo", "RENTELIO"}
        Private Shared ReadOnly TopClause As New Regex("^\s*SELECT\s+TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly _Factory As DbProviderFactory
        Private ReadOnly _ConnectionString As String

        Public Sub New(ByVal providerName As String, ByVal connectionString As String)
            _Factory = DbProviderFactories.GetFactory(providerName)
            _ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Runs the project's command, with its text and parameters copied, and adds the rows it
        ''' returns to the table, each value converted to the type of the table's column.
        ''' </summary>
        Public Sub Fill(ByVal command As DbCommand, ByVal table As DataTable)
            Dim values As New Dictionary(Of String, Object)
            For Each parameter As DbParameter In command.Parameters
                values(parameter.ParameterName) = parameter.Value
            Next
            Dim match As Match = TopClause.Match(command.CommandText)
            Dim sql As String = If(match.Success, "SELECT " & match.Groups(2).Value & " LIMIT " & match.Groups(1).Value, command.CommandText)
            Using connection As DbConnection = Open(), query As DbCommand = CreateCommand(connection, sql, values), reader As DbDataReader = query.ExecuteReader()
                Dim ordinals As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
                For ordinal As Integer = 0 To reader.FieldCount - 1
                    ordinals(reader.GetName(ordinal)) = ordinal
                Next
                While reader.Read()
                    Dim row As DataRow = table.NewRow()
                    For Each column As DataColumn In table.Columns
                        Dim ordinal As Integer
                        If ordinals.TryGetValue(column.ColumnName, ordinal) AndAlso Not reader.IsDBNull(ordinal) Then
                            row(column) = Convert.ChangeType(reader.GetValue(ordinal), column.DataType, CultureInfo.InvariantCulture)
                        End If
                    Next
                    table.Rows.Add(row)
                End While
            End Using
        End Sub

        ''' <summary>
        ''' Runs a statement and returns the rowid of the last row that it inserted.
        ''' </summary>
        Public Function Execute(ByVal sql As String, ByVal values As Dictionary(Of String, Object)) As Long
            Using connection As DbConnection = Open()
                Using statement As DbCommand = CreateCommand(connection, sql, values)
                    statement.ExecuteNonQuery()
                End Using
                Using rowId As DbCommand = CreateCommand(connection, "SELECT last_insert_rowid()", Nothing)
                    Return Convert.ToInt64(rowId.ExecuteScalar())
                End Using
            End Using
        End Function

        Private Function Open() As DbConnection
            Dim connection As DbConnection = _Factory.CreateConnection()
            connection.ConnectionString = _ConnectionString
            connection.Open()
            Dim file As String
            Using list As DbCommand = CreateCommand(connection, "PRAGMA database_list", Nothing)
                Using reader As DbDataReader = list.ExecuteReader()
                    reader.Read()
                    file = reader.GetString(2)
                End Using
            End Using
            For Each schema As String In SchemaNames
                Using attach As DbCommand = CreateCommand(connection, "ATTACH DATABASE @file AS " & schema, New Dictionary(Of String, Object) From {{"@file", file}})
                    attach.ExecuteNonQuery()
                End Using
            Next
            Return connection
        End Function

        Private Function CreateCommand(ByVal connection As DbConnection, ByVal sql As String, ByVal values As Dictionary(Of String, Object)) As DbCommand
            Dim command As DbCommand = connection.CreateCommand()
            command.CommandText = sql
            If values IsNot Nothing Then
                For Each value As KeyValuePair(Of String, Object) In values
                    Dim parameter As DbParameter = command.CreateParameter()
                    parameter.ParameterName = value.Key
                    parameter.Value = If(value.Value, DBNull.Value)
                    command.Parameters.Add(parameter)
                Next
            End If
            Return command
        End Function

    End Class

    ''' <summary>
    ''' Raised before a save; Cancel stops it.
    ''' </summary>
    Public Class BeforeSaveUndoEventArgs
        Inherits EventArgs

        Public Property Cancel As Boolean

    End Class

End Namespace
