Imports System.Diagnostics
Imports System.IO
Imports Xunit

Public Class Ex0612Tests

    ''' <summary>
    ''' RunInChild passes only a type and a method name. The answer therefore reaches the child
    ''' through an environment variable, which the child inherits.
    ''' </summary>
    Public Shared Sub LoadWithAnswer()
        Ui.Answer(Sub() Call New ex0612.Form1().Show(), Environment.GetEnvironmentVariable("EX0612_ANSWER"))
    End Sub

    <Fact>
    Public Sub EachChoiceStartsItsProgram()
        ' As run.sh does: the stand-in under each name that Mono's Shell looks up in the working folder.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim standIn = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Ui).Assembly.CodeBase).LocalPath), "HostProgram.exe")
        ' "C:/Program" names a file inside a folder called "C:", so that folder must exist before
        ' the copy.
        Directory.CreateDirectory(Path.Combine(dir, "C:"))
        For Each name In {"calc.exe", "C:\Program", "C:/Program"}
            File.Copy(standIn, Path.Combine(dir, name))
        Next
        ' Shell starts these copies, so they must be executable.
        Process.Start(New ProcessStartInfo("chmod", "-R +x .") With {.WorkingDirectory = dir}).WaitForExit()
        Dim programs = {"C:\Program Files\ACD Systems\ACDSee\acdsee.exe", "C:\Program Files\Quick Time\QuickTimePlayer.exe", "calc.exe"}
        Try
            For choice = 1 To 3
                Environment.SetEnvironmentVariable("EX0612_ANSWER", CStr(choice))
                Dim result = Ui.RunInChild(GetType(Ex0612Tests), NameOf(LoadWithAnswer), dir)
                ' Shell splits the path at its first space, for example "C:\Program" plus
                ' "Files\...". HostProgram prints its own file name joined by spaces with its
                ' arguments, which rebuilds the whole path. WriteLine ends the line with LF under
                ' Mono.
                Assert.Equal((0, "stand-in for " & programs(choice - 1) & vbLf), result)
            Next
        Finally
            ' The variable is cleared and the folder deleted even if an assertion failed.
            Environment.SetEnvironmentVariable("EX0612_ANSWER", Nothing)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub OtherAnswersAskForOneToThree()
        ' Both an out-of-range number and an empty answer only show the same message and start
        ' nothing, so they run in this process.
        For Each answer In {"7", ""}
            Assert.Equal({"请输入1-3的数"}, Ui.Answer(Sub() Call New ex0612.Form1().Show(), answer))
        Next
    End Sub
End Class
