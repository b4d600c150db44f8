' Stand-in for the Jet OLE DB provider, which Mono does not have. It holds only the members Form1
' calls and hands the SQL on to SQLite through Mono.Data.Sqlite. The database path in the
' connection string is read with its backslashes turned into slashes, so C:\TerraRover\elmeDor.las
' is the file C:/TerraRover/elmeDor.las under the working folder.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New Mono.Data.Sqlite.SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public WriteOnly Property ConnectionString() As String
            Set(ByVal value As String)
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = value
                ' As under Jet, a missing database file fails Open instead of being made empty.
                Sqlite.ConnectionString = "Data Source=" & CStr(builder("Data Source")).Replace("\", "/") & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Friend ReadOnly Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New Collections.Generic.List(Of OleDbParameter)

        Public Function ExecuteNonQuery() As Integer
            Using command As New Mono.Data.Sqlite.SqliteCommand(CommandText, Connection.Sqlite)
                ' Each ? takes the parameter added in its place, as under Jet; the names are not used.
                For Each parameter As OleDbParameter In Parameters
                    command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = parameter.Value})
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectText As String
        Private ReadOnly connection As OleDbConnection

        Public Sub New(ByVal selectText As String, ByVal connection As OleDbConnection)
            Me.selectText = selectText
            Me.connection = connection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            ' The adapter opens a closed connection for the Fill and closes it again.
            Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(selectText, connection.Sqlite)
                Return adapter.Fill(dataSet, tableName)
            End Using
        End Function
    End Class

End Namespace
