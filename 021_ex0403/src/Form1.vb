''' <summary>
''' Clicking the label asks for a unit price and quantity, taxes the amount at 5% only above 100,
''' and rewrites the label with the itemized result.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
	Dim price, num As Integer, value As Integer, tax As Integer, total As Integer
	Dim ratio As Single
	price = Val(InputBox("请输入单价：", "单价"))
	num = Val(InputBox("请输入数量：", "数量"))
        value = price * num '计算金额
        ' The test is strict, so exactly 100 is untaxed; price 30 and quantity 4 give 120, tax 6,
        ' total 126.
        If value > 100 Then '计算税率
            ratio = 0.05
        Else
            ratio = 0 '用单精度型数据存储税率
        End If
        ' The Single product is rounded back to Integer, dropping fractional tax.
        tax = value * ratio '计算税额
        total = value + tax '计算总额
        ' This assignment replaces the label's earlier text; the following lines append to it.
        Label1.Text = "单价：" & price & vbCrLf
        Label1.Text = Label1.Text & "数量：" & num & vbCrLf
        Label1.Text = Label1.Text & "-----------" & vbCrLf
        Label1.Text = Label1.Text & "金额：" & value & vbCrLf
        Label1.Text = Label1.Text & "税额：" & tax & vbCrLf
        Label1.Text = Label1.Text & "-----------" & vbCrLf
        Label1.Text = Label1.Text & "总额：" & total & vbCrLf


    End Sub
End Class
