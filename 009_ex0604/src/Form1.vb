' On load, asks how many numbers to print, seeds a linear congruential generator at 777, and
' writes that many pseudo-random values to the debug output, five per line.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    '***********************************************************************************
    '获取随机数的函数
    '***********************************************************************************
    '
    Dim x As Integer                          '这是一个模块级变量

    Function rand() As Short
        ' From seed 777 the first call gives 777*29+37=22570, kept as 570; x stays below 1000, so
        ' this product never overflows.
        x = x * 29 + 37
        x = x Mod 1000                        ' 取余数
        rand = x
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim j As Short
        Dim k As Short

        ' The fixed seed makes every run print the same sequence.
        x = 777                                                   '这里为任意数值
        k = InputBox("需要输出多少随机数？")
        Debug.WriteLine("")
        Debug.WriteLine("输出0到1000之间的随机数：")
        Debug.WriteLine("")
        For j = 1 To k
            If j Mod 5 = 0 Then                                   '每输出5个数换行
                Debug.WriteLine(Str(rand()) & "")
            Else
                Debug.Write(Str(rand()) & "")
            End If
        Next j
    End Sub
End Class
