Imports Xunit

Public Class Ex0501aTests

    <Fact>
    Public Sub LoadWritesTheSixItems()
        Using form As New ex0501a.Form1()
            ' Splitting with None keeps empty entries, so the output is expected to begin and end
            ' with a line break.
            Dim lines = Ui.DebugOf(AddressOf form.Show).Split({Environment.NewLine}, StringSplitOptions.None)
            ' 123.45 is concatenated with the current culture's number format, as the program's
            ' own output is.
            Assert.Equal({"", "defau(0)=中南大学", "defau(1)=100", "defau(2)=" & 123.45, "defau(3)=changsha"}, lines.Take(5))
            ' Item 4's text varies with when and where it runs, so only IsDate is checked.
            Assert.True(IsDate(lines(5).Replace("defau(4)=", "")), lines(5))
            Assert.Equal({"defau(5)=2735", ""}, lines.Skip(6))
        End Using
    End Sub
End Class
