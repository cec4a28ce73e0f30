''' <summary>
''' Finds the largest value in a fixed integer array when the form loads and shows it in a message
''' box; FindMax does a single linear scan.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Function FindMax(ByRef a() As Integer)

        Dim intMax As Integer, intIndex As Integer
        intIndex = UBound(a)
        ' Starting from the first element rather than zero keeps all-negative arrays correct.
        intMax = a(0)
        Dim i As Integer
        For i = 0 To intIndex
            If a(i) > intMax Then
                intMax = a(i)
            End If
        Next
        FindMax = intMax
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sums() As Integer = {30, 2540, 5489, 954, 23, 65, 8}
        Dim MaxValue As Integer
        ' For these values the scan returns 5489.
        MaxValue = FindMax(sums)
        MsgBox(MaxValue, , "")

    End Sub
End Class
