Imports Xunit

Public Class Ex0608Tests

    <Fact>
    Public Sub LoadShowsTheLargestValue()
        Using form As New ex0608.Form1()
            ' Load needs no input and shows the largest value in one message box.
            Assert.Equal({"5489"}, Ui.Answer(AddressOf form.Show))
        End Using
    End Sub
End Class
