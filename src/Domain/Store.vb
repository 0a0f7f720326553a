Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The SQLite store that the connection string EMR names. A database that holds no table yet is
    ''' new: Open applies Schema.sql, built into this assembly, to it.
    ''' </summary>
    Friend Module Store
        Function Open() As Mono.Data.Sqlite.SqliteConnection
            Dim connection As New Mono.Data.Sqlite.SqliteConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
            connection.Open()
            If CLng(Command(connection, "SELECT COUNT(*) FROM sqlite_master").ExecuteScalar()) = 0 Then
                Using reader As New IO.StreamReader(GetType(Store).Assembly.GetManifestResourceStream("Schema.sql"))
                    Command(connection, reader.ReadToEnd()).ExecuteNonQuery()
                End Using
            End If
            Return connection
        End Function

        ''' <summary>A command whose parameters come in pairs of name and value; Nothing is stored as NULL.</summary>
        Function Command(ByVal connection As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal ParamArray namesAndValues() As Object) As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = connection.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To namesAndValues.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(namesAndValues(i)), If(namesAndValues(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

        Function Table(ByVal sql As String, ByVal ParamArray namesAndValues() As Object) As DataTable
            Dim dt As New DataTable
            Using connection As Mono.Data.Sqlite.SqliteConnection = Open(), adapter As New Mono.Data.Sqlite.SqliteDataAdapter(Command(connection, sql, namesAndValues))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function
    End Module
End Namespace
