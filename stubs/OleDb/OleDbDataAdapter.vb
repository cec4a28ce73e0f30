' Stand-in for System.Data.OleDb.OleDbDataAdapter: Fill runs SelectCommand on SQLite and loads the
' rows through DataAdapter, which applies TableMappings ("Table" to "detail") and turns each value
' into the DataSet column's type (the birth text into a date, as Jet does when it stores it).
' The insert, update and delete commands serve DataAdapter.Update, which nothing calls.
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbDataAdapter
        Inherits Common.DataAdapter

        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        ' A closed connection is opened for the fill and closed again, as OleDb does.
        Public Overloads Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim closed As Boolean = SelectCommand.Connection.Sqlite Is Nothing
            If closed Then SelectCommand.Connection.Open()
            Try
                Using cmd As SqliteCommand = SelectCommand.ToSqlite(), reader As SqliteDataReader = cmd.ExecuteReader()
                    Return Fill(dataSet, srcTable, reader, 0, 0)
                End Using
            Finally
                If closed Then SelectCommand.Connection.Close()
            End Try
        End Function
    End Class

End Namespace
