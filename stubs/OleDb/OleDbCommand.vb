' Stand-in for System.Data.OleDb.OleDbCommand: runs its Jet SQL on the connection's SQLite
' database. OleDb binds each ? to the parameter in the same place, so SQLite gets them numbered
' (?1, ?2, ...); Jet's "delete * from" becomes "delete from".
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As SqliteCommand = Connection.Sqlite.CreateCommand()
            Dim parts() As String = Text.RegularExpressions.Regex.Replace(CommandText, "^\s*delete\s+\*", "delete", Text.RegularExpressions.RegexOptions.IgnoreCase).Split("?"c)
            cmd.CommandText = parts(0)
            For i As Integer = 1 To parts.Length - 1
                cmd.CommandText &= "?" & i & parts(i)
                cmd.Parameters.AddWithValue("?" & i, Parameters(i - 1).Value)
            Next
            Return cmd
        End Function
    End Class

End Namespace
