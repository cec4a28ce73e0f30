' A two-number calculator: four button handlers read two text boxes with Val, apply one arithmetic
' operation in Double, and show the result in a third box via Str. Another button clears all three
' boxes and refocuses the first, and a last one ends the program.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub AddO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddO.Click
        Dim a As Double
        ' Val parses only the leading number and yields 0 for blank or non-numeric text, so
        ' "12abc" counts as 12.
        a = Val(Num1.Text) + Val(Num2.Text)
        ' Str puts a leading space before non-negative values, so 5 displays as " 5".
        result.Text = Str(a)
    End Sub

    Private Sub Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min.Click
        Dim a As Double
        a = Val(Num1.Text) - Val(Num2.Text)
        result.Text = Str(a)
    End Sub

    Private Sub Mul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mul.Click
        Dim a As Double
        a = Val(Num1.Text) * Val(Num2.Text)
        result.Text = Str(a)
    End Sub

    Private Sub Div_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Div.Click
        Dim a As Double
        ' Double division by zero gives Infinity or NaN rather than an exception.
        a = Val(Num1.Text) / Val(Num2.Text)
        result.Text = Str(a)
    End Sub

    Private Sub Clean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clean.Click
        Num1.Text = ""
        Num2.Text = ""
        result.Text = ""
        Num1.Focus()
    End Sub

    Private Sub Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit.Click
        End
    End Sub


End Class
