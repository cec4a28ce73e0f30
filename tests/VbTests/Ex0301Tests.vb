Imports Xunit

Public Class Ex0301Tests

    <Fact>
    Public Sub Button1PrintsTheResults()
        Dim form As New ex0301.Form1()
        form.Show()
        ' The Debug output is split into lines, and empty entries are dropped.
        Dim output = Ui.DebugOf(Sub() form.Button1.PerformClick())
        ' Each result starts again from a=28 and b=8: 28+8=36, 28-8=20, 28*8=224, 28/8=3.5, and
        ' the integer division 28\8=3.
        Assert.Equal({"a=28b=8", "a+=b=36", "a-=b=20", "a*=b=224", "a/=b=3.5", "a\=b3"},
                     output.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Sub
End Class
