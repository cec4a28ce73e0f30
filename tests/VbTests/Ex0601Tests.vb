Imports Xunit

Public Class Ex0601Tests

    Private Shared Function AreaOf(ParamArray answers() As String) As String
        ' Trim removes the line breaks around the single Debug line.
        Return Ui.DebugOf(Sub() Ui.Answer(Sub() Call New ex0601.Form1().Show(), answers)).Trim()
    End Function

    <Fact>
    Public Sub PrintsTheAreaAndZeroForText()
        Assert.Equal("Total Area is 12", AreaOf("3", "4"))
        ' Text that is not a number gives an area of 0 rather than an error.
        Assert.Equal("Total Area is 0", AreaOf("abc", "4"))
    End Sub
End Class
