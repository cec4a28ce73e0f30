' Computes the two real roots of a quadratic from three typed coefficients, or shows error text
' when none exist; Option Strict Off lets the handler convert text to numbers implicitly.
Option Strict Off
Option Explicit On
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        Dim Y1, Y2, Y3 As Single
        Y1 = a1.Text
        Y2 = a2.Text
        Y3 = a3.Text
        ' Checks the discriminant; for example, 1, -3 and 2 give 9 - 8 = 1, so the roots are 2 and
        ' 1.
        If Y2 * Y2 - 4 * Y1 * Y3 >= 0 Then
            a4.Text = (-Y2 + Math.Sqrt(Y2 * Y2 - 4 * Y1 * Y3)) / (2 * Y1)
            a5.Text = (-Y2 - Math.Sqrt(Y2 * Y2 - 4 * Y1 * Y3)) / (2 * Y1)
        Else
            a4.Text = "error"
            a5.Text = "also error"
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        End
    End Sub
End Class
