Imports Xunit

Public Class Ex0514Tests

    <Fact>
    Public Sub ShowsItemsByIndexAndKey()
        ' Load shows two message boxes with no input. The first item is found by index, the second
        ' by key.
        Assert.Equal({"name3", "name8"}, Ui.Answer(Sub() Call New ex0514.Form1().Show()))
    End Sub
End Class
