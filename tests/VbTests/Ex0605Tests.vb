Imports Xunit

Public Class Ex0605Tests

    <Fact>
    Public Sub ShowsTheRootZeroOrImaginary()
        Dim shown As New List(Of String)
        ' Load asks the question, so each answer needs a new form.
        For Each typed In {"9", "0", "-4"}
            shown.AddRange(Ui.Answer(Sub() Call New ex0605.Form1().Show(), typed))
        Next
        ' 9 gives 3, 0 gives 0, and a negative number gets the imaginary message.
        Assert.Equal({"9的平方根是3", "0的平方根是0", "-4的平方根是一个虚数"}, shown)
    End Sub
End Class
