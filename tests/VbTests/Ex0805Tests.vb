Imports Xunit

Public Class Ex0805Tests

    <Fact>
    Public Sub MenuItemsCalculate()
        Dim form As New ex0805.Form1()
        form.Show()
        form.Num1.Text = "7"
        form.Num2.Text = "2"
        Dim results As New List(Of String)
        ' Each menu item works on the same 7 and 2. The result is read right after each click.
        For Each item In {form.AddO, form.Min, form.Mul, form.Div}
            item.PerformClick()
            results.Add(form.result.Text)
        Next
        form.Num2.Text = "0"
        form.Div.PerformClick()
        results.Add(form.result.Text)
        ' 7+2=9, 7-2=5, 7*2=14, 7/2=3.5. Dividing by 0 in floating point gives Infinity rather
        ' than an error. Each result carries a leading space.
        Assert.Equal({" 9", " 5", " 14", " 3.5", " Infinity"}, results)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFields()
        Dim form As New ex0805.Form1()
        form.Show()
        form.Num1.Text = "7"
        form.Num2.Text = "2"
        form.AddO.PerformClick()
        ' Clean empties both inputs and the result shown by AddO.
        form.Clean.PerformClick()
        Assert.Equal({"", "", ""}, {form.Num1.Text, form.Num2.Text, form.result.Text})
    End Sub

    ''' <summary>
    ''' Quit ends the whole program, so it runs in a child. "still running" is printed only if the
    ''' process survives the click.
    ''' </summary>
    Public Shared Sub ClickQuit()
        Dim form As New ex0805.Form1()
        form.Show()
        form.Quit.PerformClick()
        Console.Write("still running")
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        ' Exit code 0 with no output shows that Quit ended the process cleanly.
        Assert.Equal((0, ""), Ui.RunInChild(GetType(Ex0805Tests), NameOf(ClickQuit)))
    End Sub
End Class
