' Builds a ten-year compound interest table for a 1000 deposit at 5% and shows it in a message
' box.
Imports System.Windows.Forms
Module Module1

    Sub Main()
        Dim Amt As Decimal
        Dim Principal As Decimal = 1000
        Dim Rate As Double = 0.05
        Dim Str As String
        Dim Year As Integer
        Str = "year" & vbTab & "Amount on deposit" & vbCrLf

        For Year = 1 To 10
            ' Interest compounds yearly from the original principal, e.g. year 2 gives 1000 ×
            ' 1.05² = 1102.50.
            Amt = Principal * Math.Pow(1 + Rate, Year)
            ' The {0:C} format shows the amount as currency in the current culture.
            Str = Str & Year & vbTab & String.Format("{0:C}", Amt) & vbCrLf
        Next Year
        MessageBox.Show(Str, "comp interest", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Module
