' Stand-in for System.Data.OleDb.OleDbParameter, OleDbParameterCollection and OleDbType: a command
' binds the values in the collection's order. Name, type, size and source column serve OleDb's
' own binding and DataAdapter.Update, which this stand-in leaves to SQLite or nothing calls.

Namespace Global.System.Data.OleDb

    Friend Enum OleDbType
        [Integer]
        DBDate
        VarWChar
    End Enum

    Friend Class OleDbParameter
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Friend Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            Add(p)
            Return p
        End Function
    End Class

End Namespace
