Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class Ex0403Tests

    <Fact>
    Public Sub ClickingTheLabelMakesTheInvoiceWithTaxAbove100()
        Dim form As New ex0403.Form1()
        form.Show()
        ' OnClick is Protected on Control, so reflection calls it to raise Label1's Click event as
        ' a mouse click would.
        Dim click = Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Label1, {EventArgs.Empty})
        ' The two answers give an amount of 30*4=120. That is above 100, so tax of 6 is added for
        ' a total of 126.
        Ui.Answer(click, "30", "4")
        Assert.Contains("金额：120" & vbCrLf & "税额：6" & vbCrLf & "-----------" & vbCrLf & "总额：126", form.Label1.Text)
        ' 10*10=100 is not above 100, so the tax is 0 and the total stays 100.
        Ui.Answer(click, "10", "10")
        Assert.Contains("金额：100" & vbCrLf & "税额：0" & vbCrLf & "-----------" & vbCrLf & "总额：100", form.Label1.Text)
        form.Close()
    End Sub
End Class
