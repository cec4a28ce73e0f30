Imports Xunit

Public Class WindowsApplication2Tests

    <Fact>
    Public Sub SolvesTheEquation()
        Dim form As New WindowsApplication2.Form1()
        form.Show()
        form.a1.Text = "1"
        form.a2.Text = "-3"
        form.a3.Text = "2"
        form.b1.PerformClick()
        ' With coefficients 1, -3 and 2 the roots of x² − 3x + 2 are 2 and 1.
        Assert.Equal({"2", "1"}, {form.a4.Text, form.a5.Text})
        form.a2.Text = "0"
        form.a3.Text = "1"
        form.b1.PerformClick()
        ' Coefficients 1, 0 and 1 give x² + 1, which has no real root, so both boxes show error
        ' text.
        Assert.Equal({"error", "also error"}, {form.a4.Text, form.a5.Text})
    End Sub

    Public Shared Sub ClickExit()
        Dim form As New WindowsApplication2.Form1()
        form.Show()
        form.b2.PerformClick()
        ' Written only if clicking b2 leaves the process running; ExitEndsTheProgram expects an
        ' empty second value.
        Console.Write("still running")
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim result = Ui.RunInChild(GetType(WindowsApplication2Tests), NameOf(ClickExit))
        Assert.Equal((0, ""), result)
    End Sub
End Class
