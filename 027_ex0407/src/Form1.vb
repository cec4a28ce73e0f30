' Shows an input box when the form loads, sorts the entry into an odd or even digit from 0 to 9 or
' an uppercase or lowercase English letter, and reports the result in a message box. Main starts
' the form on a single-threaded apartment thread.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是Windows窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str, InputDigital
        Dim Digital As Double
        InputDigital = InputBox(str)
        If Not IsNumeric(InputDigital) Then
            If Len(InputDigital) Then '输入的字符
                ' Only the first character is classified, so "Hello" is reported as uppercase 'H'.
                Select Case Asc(InputDigital)
                    Case Asc("A") To Asc("Z")
                        str = "你输入的是大写英文字母'" & Chr(Asc(InputDigital)) & "'."
                    Case Asc("a") To Asc("z")
                        str = "你输入的是小写英文字母'" & Chr(Asc(InputDigital)) & "'."
                    Case Else
                        str = "你没有输入英文字母或数字"
                End Select
            End If
        Else '输入的数字
            Digital = CDbl(InputDigital)
            ' Whole values 0 to 9 match, so "4.0" counts as even; 2.5 or 10 go to Case Else.
            Select Case Digital
                Case 1, 3, 5, 7, 9
                    str = InputDigital & "是一个奇数."
                Case 0, 2, 4, 6, 8
                    str = InputDigital & "是一个偶数."
                Case Else
                    str = "你输入的数字超出了"
                    str = str & "所允许的范围."
            End Select
        End If
        MsgBox(str)
    End Sub
End Class
