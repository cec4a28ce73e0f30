Imports Xunit

Public Class Ex0604Tests

    <Fact>
    Public Sub PrintsFiveNumbersALine()
        Dim output = Ui.DebugOf(Sub() Ui.Answer(Sub() Call New ex0604.Form1().Show(), "7"))
        ' The answer "7" decides the numbers. Only the end is checked: full lines of five, then a
        ' last line of two.
        Assert.EndsWith(" 570 567 480 957 790" & Environment.NewLine & " 947 500", output)
    End Sub
End Class
