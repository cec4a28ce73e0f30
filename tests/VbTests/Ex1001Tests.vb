Imports System.Windows.Forms
Imports Xunit

Public Class Ex1001Tests

    <Fact>
    Public Sub EachStopButtonStopsOnlyItsOwnBar()
        Dim errors = 0
        ' An exception left unhandled by a handler inside the message loop raises
        ' Application.ThreadException. The counter must stay 0 at the end.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub() errors += 1
        AddHandler Application.ThreadException, onError
        Using form As New ex1001.Form1()
            form.Show()
            ' The first bar's start is clicked twice; its one stop button still stops it.
            form.ButtonBackProc.PerformClick()
            form.ButtonBackProc.PerformClick()
            form.ButtonForntProc.PerformClick()
            Try
                ' Wait pumps messages, so the bars advance while both jobs run.
                Ui.Wait(500)
                Assert.True(form.ProgressBar1.Value > 0 AndAlso form.ProgressBar2.Value > 0)
                form.ButtonStopProc.PerformClick()
                ' After a stop, 200 ms lets any pending update land. A bar that is still unchanged
                ' 300 ms later has stopped.
                Ui.Wait(200)
                Dim first = form.ProgressBar1.Value, second = form.ProgressBar2.Value
                Ui.Wait(300)
                Assert.Equal(first, form.ProgressBar1.Value)
                ' Stopping the first job must leave the second bar moving.
                Assert.NotEqual(second, form.ProgressBar2.Value)
                form.ButtonStopReceive.PerformClick()
                Ui.Wait(200)
                second = form.ProgressBar2.Value
                Ui.Wait(300)
                Assert.Equal(second, form.ProgressBar2.Value)
            Finally
                ' Both jobs are stopped even when an assertion fails, so no worker outlives the
                ' form.
                form.ButtonStopProc.PerformClick()
                form.ButtonStopReceive.PerformClick()
                RemoveHandler Application.ThreadException, onError
            End Try
        End Using
        Assert.Equal(0, errors)
    End Sub

    ''' <summary>
    ''' Closing the form must end the threads. A foreground worker still running would keep the
    ''' child from exiting, and RunInChild would wait forever.
    ''' </summary>
    Public Shared Sub CloseWhileRunning()
        Dim form As New ex1001.Form1()
        ' The clicks run in Shown, once Application.Run has started the message loop.
        AddHandler form.Shown,
            Sub()
                form.ButtonBackProc.PerformClick()
                form.ButtonForntProc.PerformClick()
                ' Waiting lets both workers start before the close.
                Ui.Wait(300)
                form.Close()
            End Sub
        Application.Run(form)
        Console.Write("closed")
    End Sub

    <Fact>
    Public Sub ClosingTheWindowStopsTheThreadsAndEndsTheProgram()
        ' "closed" and exit code 0 show that Application.Run returned and the process ended.
        Assert.Equal((0, "closed"), Ui.RunInChild(GetType(Ex1001Tests), NameOf(CloseWhileRunning)))
    End Sub
End Class
