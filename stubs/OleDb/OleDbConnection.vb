' Stand-in for System.Data.OleDb.OleDbConnection and the Jet database behind it (Mono has no OleDb
' and there is no Jet): the connection string's Data Source names an SQLite database file, taken
' as a file of that literal name in the working folder, opened with Microsoft.Data.Sqlite. A
' missing file is made from the schema the program ships beside it (address.mdb: address.sql).
' Each open registers what the schema names for Jet's rules: the collation jet compares text
' without regard to case or trailing spaces, and isdate tells whether text can be a date.
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Public Property ConnectionString As String

        ' The open SQLite connection; Nothing while closed.
        Friend Sqlite As SqliteConnection

        Public Sub Open()
            Dim file As String = New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}("Data Source")
            Dim missing As Boolean = Not IO.File.Exists(file)
            ' Without pooling, Close lets the file go, as Jet does.
            Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file, .Pooling = False}.ToString())
            Sqlite.CreateCollation("jet", Function(x, y) String.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
            Sqlite.CreateFunction(Of String, Boolean)("isdate", Function(text) Date.TryParse(text, Nothing))
            Sqlite.Open()
            If missing Then
                Dim schema As String = IO.Path.ChangeExtension(file.Substring(file.LastIndexOf("\"c) + 1), ".sql")
                Using reader As New IO.StreamReader(GetType(OleDbConnection).Assembly.GetManifestResourceStream(schema)), cmd As SqliteCommand = Sqlite.CreateCommand()
                    cmd.CommandText = reader.ReadToEnd()
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

End Namespace
