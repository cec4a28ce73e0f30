Imports System.IO
Imports Xunit

''' <summary>
''' Button1 ends the whole program, so WriteTwoStudents runs only in a child process. If the process
''' were still alive after the second click, it would print "still running".
''' </summary>
Public Class EX0905Tests

    Public Shared Sub WriteTwoStudents()
        Dim form As New EX0905.Form1()
        form.Show()
        ' A cancelled number throws; the file is closed all the same, so the next click opens it.
        Assert.ThrowsAny(Of Exception)(Sub() Ui.Answer(AddressOf form.Button1.PerformClick, "1", "Wang Wu", Nothing))
        ' The first answer is the number of students. Each student then takes four answers, in the
        ' order the file's line holds them.
        Ui.Answer(AddressOf form.Button1.PerformClick, "2", "Zhang San", "101", "18", "Changsha", "Li Si", "102", "19", "Beijing, Road")
        Console.Write("still running")
    End Sub

    <Fact>
    Public Sub Button1WritesTheStudentsAndEnds()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Assert.Equal((0, ""), Ui.RunInChild(GetType(EX0905Tests), NameOf(WriteTwoStudents), dir))
        ' The program's "d:\temp\stu_list.txt" is expected inside dir, the child's working folder.
        ' Quoted text fields and bare numbers are separated by commas, one student per CRLF-ended
        ' line.
        Assert.Equal("""Zhang San"",101,18,""Changsha""" & vbCrLf & """Li Si"",102,19,""Beijing, Road""" & vbCrLf,
                     File.ReadAllText(Path.Combine(dir, "d:\temp\stu_list.txt")))
        Directory.Delete(dir, True)
    End Sub
End Class
