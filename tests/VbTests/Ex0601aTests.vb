Imports Xunit

Public Class Ex0601aTests

    <Fact>
    Public Sub PrintsTheAreaReturnedByRef()
        ' 2.5*4=10, with the area returned through a ByRef argument.
        Dim output = Ui.DebugOf(Sub() Ui.Answer(Sub() Call New ex0601a.Form1().Show(), "2.5", "4"))
        Assert.Equal("Total Area is 10", output.Trim())
    End Sub
End Class
