Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Xunit

Public Class Ex0909Tests

    Private Shared Sub ClickForm(ParamArray answers() As String)
        Trace.Listeners.Add(New TextWriterTraceListener(Console.Out))
        Dim form As New ex0909.Form1()
        form.Show()
        Ui.Answer(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {EventArgs.Empty}), answers)
    End Sub

    ' Adds two records, lists them, shows record 2 and then one past the last (the message box), quits.
    Public Shared Sub FirstRun()
        ClickForm("1", "Zhang", "A", "30", "3000", "Y", "Li", "B", "40", "4000", "N", "2", "3", "2", "9", "OK", "0", "0")
    End Sub

    ' Appends a record after those counted from the file's length, replaces 1, deletes 2, lists, quits.
    Public Shared Sub SecondRun()
        ClickForm("1", "Zhao", "D", "25", "2500", "N", "4", "Wang", "C", "50", "5000", "1", "5", "2", "2", "0")
    End Sub

    ' Gives the menu a number that is not one (an error), then lists all in a new window and quits.
    Public Shared Sub ThirdRun()
        Assert.ThrowsAny(Of Exception)(Sub() ClickForm("x"))
        ' The next ClickForm adds its own listener again.
        Trace.Listeners.RemoveAt(Trace.Listeners.Count - 1)
        ClickForm("2", "0")
    End Sub

    Private Shared Function Records(run As String, dir As String) As String()
        Dim result = Ui.RunInChild(GetType(Ex0909Tests), run, dir)
        Assert.Equal(0, result.Code)
        Return Regex.Matches(Regex.Replace(result.Output, " +", " "), "\S.*\d(?=\s)").Cast(Of Match)().Select(Function(m) m.Value).ToArray()
    End Function

    <Fact>
    Public Sub MenuJobsKeepTheFileAcrossRuns()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Assert.Equal({"Zhang A 30 3000 1", "Li B 40 4000 2", "Li B 40 4000 2"}, Records(NameOf(FirstRun), dir))
        Assert.Equal({"Wang C 50 5000 1", "Zhao D 25 2500 2"}, Records(NameOf(SecondRun), dir))
        Assert.Equal({"Wang C 50 5000 1", "Zhao D 25 2500 2"}, Records(NameOf(ThirdRun), dir))
        Directory.Delete(dir, True)
    End Sub
End Class
