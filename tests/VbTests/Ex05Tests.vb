Imports Xunit

Public Class Ex05Tests

    <Fact>
    Public Sub ShowsTheTenYearTable()
        ' Main shows the whole table in one message box, so exactly one text comes back.
        Dim shown = Ui.Answer(Sub() ex05.Module1.Main())
        Dim lines = shown.Single().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(11, lines.Length)
        Assert.Equal("2" & vbTab & String.Format("{0:C}", 1102.5D), lines(2))
    End Sub
End Class
