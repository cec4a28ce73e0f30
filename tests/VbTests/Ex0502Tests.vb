Imports Xunit

Public Class Ex0502Tests

    <Fact>
    Public Sub LoadWritesBothArraysThroughTheObjectArray()
        Using form As New ex0502.Form1()
            Dim nl = Environment.NewLine
            ' Each array's row starts on a new line. Letters are followed by two spaces and
            ' numbers by one.
            Assert.Equal(nl & "A  B  C  D  E  " & nl & nl & "10 11 12 13 14 ", Ui.DebugOf(AddressOf form.Show))
        End Using
    End Sub
End Class
