''' <summary>
''' Form base and controls are declared in the designer partial.
''' </summary>
Public Class search

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private Sub btnsch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsch.Click
        ' rb1 compares whole values, rb2 finds the text anywhere in them; cb2 joins name and address.
        Dim sqlprint, op, wild As String
        If rb1.Checked Then
            op = "=?"
            wild = ""
        Else
            op = " like ?"
            wild = "%"
        End If
        sqlprint = "select * from detail where name" & op & IIf(cb2.Text = "or", " or ", " and ") & "address" & op
        Dim da As New System.Data.OleDb.OleDbDataAdapter
        da.SelectCommand = New System.Data.OleDb.OleDbCommand(sqlprint, CType(Owner, Form1).OleDbConnection1)
        da.SelectCommand.Parameters.AddWithValue("name", wild & Trim(txtnm.Text) & wild)
        da.SelectCommand.Parameters.AddWithValue("address", wild & Trim(txtaddrs.Text) & wild)
        Dim result As New addressdetail1
        da.Fill(result, "detail")
        dgresult.SetDataBinding(result, "detail")
    End Sub

End Class
