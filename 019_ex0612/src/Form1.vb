''' <summary>
''' On load, asks the user for a menu choice and starts the matching external program through Shell;
''' retnum builds the menu text and turns the reply into an Integer that Form1_Load branches on.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim num, x As Integer
        num = retnum()
        If num = 1 Then
            x = Shell("C:\Program Files\ACD Systems\ACDSee\acdsee.exe", vbMinimizedFocus)
        ElseIf num = 2 Then
            x = Shell("C:\Program Files\Quick Time\QuickTimePlayer.exe", vbMaximizedFocus)
        ElseIf num = 3 Then
            x = Shell("calc.exe", vbMaximizedFocus)
        Else
            ' Reached for 0, which retnum returns for cancelled or non-numeric input, and for any
            ' other number outside 1 to 3.
            MsgBox("请输入1-3的数")
        End If
    End Sub

    Public Function retnum() As Integer
        Dim num, y, s As String
        num = vbCrLf
        y = "1.运行看图软件ACDSee"
        y = y + num + "2.运行QuickTime"
        y = y + num + "3.计算器"
        y = y + num + num + "请输入数字选择："
        s = InputBox(y, "输入", 1)
        If IsNumeric(s) Then
            ' CInt rounds decimal input, so 2.6 becomes 3 and starts the calculator.
            retnum = CInt(s)
        Else
            retnum = 0
        End If
    End Function

End Class
