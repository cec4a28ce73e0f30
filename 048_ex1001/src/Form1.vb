Public Class Form1

    Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Dim t1, t2 As System.Threading.Thread

    Private Sub BackgroundProcess()
        Dim i As Integer
        i = 1
        While (True)
            Invoke(Sub() ProgressBar1.Value = i)
            i = i + 1
            ' Wraps before 10000, so the bar value cycles through 1 to 9999 and stays within its
            ' Maximum of 10000.
            If i = 10000 Then i = 1
        End While
    End Sub

    Private Sub ReceiveDataProcess()
        Dim i As Integer
        i = 1
        While (True)
            Invoke(Sub() ProgressBar2.Value = i)
            i = i + 1
            If i = 10000 Then i = 1
        End While
    End Sub


    Private Sub ButtonBackProc_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBackProc.Click
        ' A thread from an earlier click is stopped before t1 is replaced, so the stop button
        ' reaches every thread that drives the bar.
        If t1 IsNot Nothing Then t1.Abort()
        t1 = New System.Threading.Thread(AddressOf BackgroundProcess)
        t1.Start()
    End Sub

    Private Sub ButtonForntProc_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ButtonForntProc.Click
        If t2 IsNot Nothing Then t2.Abort()
        t2 = New System.Threading.Thread(AddressOf ReceiveDataProcess)
        t2.Start()
    End Sub

    Private Sub ButtonStopProc_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStopProc.Click
        ' The check makes stopping before any start do nothing.
        If t1 IsNot Nothing Then t1.Abort()
    End Sub

    Private Sub ButtonStopReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStopReceive.Click
        If t2 IsNot Nothing Then t2.Abort()
    End Sub

    ' The endless threads are stopped with the window, or they would keep the program running.
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If t1 IsNot Nothing Then t1.Abort()
        If t2 IsNot Nothing Then t2.Abort()
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化


    End Sub

End Class
