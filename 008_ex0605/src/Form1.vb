' On form load, prompts for a number and shows whether its square root is zero, imaginary or a
' computed value; SquareRoot encodes the same three cases numerically.
Imports System.Math

Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region


    ''' <summary>
    ''' Sign yields only 1, 0 or -1, so every input hits one case; negatives return -1 as a marker.
    ''' </summary>
    Function SquareRoot(ByVal X As Double) As Double
        Select Case Sign(X)
            Case 1
                SquareRoot = Math.Sqrt(X)
            Case 0
                SquareRoot = 0
            Case -1
                SquareRoot = -1
        End Select
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Inp As Double
        Dim Outp As String
        ' Non-numeric text cannot convert to Double and raises an exception.
        Inp = InputBox("请输入要计算平方根的数：")
        Outp = CStr(Inp) + "的平方根"
        Select Case CShort(Sign(Inp))
            Case 0
                Outp = Outp + "是0"
            Case -1
                Outp = Outp + "是一个虚数"
            ' Positive inputs land here, e.g. 9 shows "9的平方根是3".
            Case Else
                Outp = Outp + "是" + CStr(Math.Sqrt(Inp))
        End Select

        MsgBox(Outp)

    End Sub
End Class
