''' <summary>
''' Asks for a rectangle's length and width when the form loads, gets the area back through
''' Recarea's ByRef argument, and writes it to debug output.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RLen, RWid, Total As Single

        ' Val turns non-numeric or cancelled input into 0.
        RLen = Val(InputBox("What is the length?"))
        RWid = Val(InputBox("What is the width?"))

        ' Total is filled in through ByRef, so a length of 3 and a width of 4 give 12.
        Call Recarea(RLen, RWid, Total)
        Debug.WriteLine("Total Area is" & Str(Total))

    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub Recarea(ByVal Rlen As Single, ByVal Rwid As Single, ByRef Area As Single)
        Area = Rlen * Rwid
    End Sub

End Class
