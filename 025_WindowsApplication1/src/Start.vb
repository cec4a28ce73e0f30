' The program's start: DataForm3 opens beside DataForm2, and closing DataForm2 ends the program.
Module Start
    Sub Main()
        Dim form3 As New DataForm3()
        form3.Show()
        Application.Run(New DataForm2())
    End Sub
End Module
