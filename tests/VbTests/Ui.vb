Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a part as a person would: answers its InputBox and message box dialogs from a
''' WinForms timer, captures its Debug output, and runs jobs that end the program in a child.
''' </summary>
Public Class Ui

    ''' <summary>
    ''' Runs act; each modal dialog that opens meanwhile takes the next answer: the text typed
    ''' into an InputBox (Nothing presses Cancel), or the caption of the button to press in a
    ''' message box (Nothing presses the first). Returns the message boxes' texts in order.
    ''' </summary>
    Public Shared Function Answer(act As Action, ParamArray answers() As String) As List(Of String)
        Dim shown As New List(Of String)
        Dim nextAnswer = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog Is Nothing Then Return
                Dim reply = If(nextAnswer < answers.Length, answers(nextAnswer), Nothing)
                nextAnswer += 1
                Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim box = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                Dim buttons = AllButtons(dialog).ToList()
                Dim press As Button
                If text IsNot Nothing Then
                    shown.Add(CStr(text.GetValue(dialog)))
                    press = If(buttons.FirstOrDefault(Function(b) b.Text = reply), buttons(0))
                Else
                    If box IsNot Nothing AndAlso reply IsNot Nothing Then box.Text = reply
                    press = buttons.First(Function(b) b.Text = If(reply Is Nothing, "Cancel", "OK"))
                End If
                press.PerformClick()
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    Private Shared Function AllButtons(parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.Cast(Of Control)().SelectMany(
            Function(c) If(TypeOf c Is Button, {DirectCast(c, Button)}, AllButtons(c)))
    End Function

    ''' <summary>Runs act and returns what it wrote with Debug.Write.</summary>
    Public Shared Function DebugOf(act As Action) As String
        Dim output As New StringWriter()
        Dim listener As New TextWriterTraceListener(output)
        Trace.Listeners.Add(listener)
        Try
            act()
        Finally
            Trace.Listeners.Remove(listener)
            listener.Flush()
        End Try
        Return output.ToString()
    End Function

    ''' <summary>Pumps the message loop for the given time, so that timers and threads can act.</summary>
    Public Shared Sub Wait(milliseconds As Integer)
        Dim finish = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < finish
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Runs the Shared method type.method of this assembly in a child process, in dir, and
    ''' returns its exit code and what it printed.
    ''' </summary>
    Public Shared Function RunInChild(type As Type, method As String, Optional dir As String = ".") As (Code As Integer, Output As String)
        Dim start As New ProcessStartInfo("mono", $"""{New Uri(GetType(Ui).Assembly.CodeBase).LocalPath}"" {type.FullName} {method}") With {
            .UseShellExecute = False,
            .RedirectStandardOutput = True,
            .WorkingDirectory = dir
        }
        Using child = Process.Start(start)
            Dim output = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Return (child.ExitCode, output)
        End Using
    End Function

    <STAThread>
    Public Shared Sub Main(args() As String)
        GetType(Ui).Assembly.GetType(args(0)).GetMethod(args(1)).Invoke(Nothing, Nothing)
    End Sub
End Class
