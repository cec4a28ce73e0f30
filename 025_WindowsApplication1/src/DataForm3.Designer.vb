Partial Class DataForm3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents objDataSet1 As DataSet1
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents lbladdress As System.Windows.Forms.Label
    Friend WithEvents lblbirth As System.Windows.Forms.Label
    Friend WithEvents lblbp As System.Windows.Forms.Label
    Friend WithEvents lbldemo As System.Windows.Forms.Label
    Friend WithEvents lblemail As System.Windows.Forms.Label
    Friend WithEvents editaddress As System.Windows.Forms.TextBox
    Friend WithEvents editbirth As System.Windows.Forms.TextBox
    Friend WithEvents editbp As System.Windows.Forms.TextBox
    Friend WithEvents editdemo As System.Windows.Forms.TextBox
    Friend WithEvents editemail As System.Windows.Forms.TextBox
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblmobile As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents lblpc As System.Windows.Forms.Label
    Friend WithEvents lblphone As System.Windows.Forms.Label
    Friend WithEvents editid As System.Windows.Forms.TextBox
    Friend WithEvents editmobile As System.Windows.Forms.TextBox
    Friend WithEvents editname As System.Windows.Forms.TextBox
    Friend WithEvents editpc As System.Windows.Forms.TextBox
    Friend WithEvents editphone As System.Windows.Forms.TextBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.objDataSet1 = New WindowsApplication1.DataSet1
        Me.btnLoad = New System.Windows.Forms.Button
        Me.lbladdress = New System.Windows.Forms.Label
        Me.lblbirth = New System.Windows.Forms.Label
        Me.lblbp = New System.Windows.Forms.Label
        Me.lbldemo = New System.Windows.Forms.Label
        Me.lblemail = New System.Windows.Forms.Label
        Me.editaddress = New System.Windows.Forms.TextBox
        Me.editbirth = New System.Windows.Forms.TextBox
        Me.editbp = New System.Windows.Forms.TextBox
        Me.editdemo = New System.Windows.Forms.TextBox
        Me.editemail = New System.Windows.Forms.TextBox
        Me.lblid = New System.Windows.Forms.Label
        Me.lblmobile = New System.Windows.Forms.Label
        Me.lblname = New System.Windows.Forms.Label
        Me.lblpc = New System.Windows.Forms.Label
        Me.lblphone = New System.Windows.Forms.Label
        Me.editid = New System.Windows.Forms.TextBox
        Me.editmobile = New System.Windows.Forms.TextBox
        Me.editname = New System.Windows.Forms.TextBox
        Me.editpc = New System.Windows.Forms.TextBox
        Me.editphone = New System.Windows.Forms.TextBox
        Me.btnNavFirst = New System.Windows.Forms.Button
        Me.btnNavPrev = New System.Windows.Forms.Button
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.btnNavNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.objDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'objDataSet1
        '
        Me.objDataSet1.CaseSensitive = True
        Me.objDataSet1.DataSetName = "DataSet1"
        Me.objDataSet1.Locale = New System.Globalization.CultureInfo("zh-CN")
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(10, 10)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(88, 23)
        Me.btnLoad.TabIndex = 0
        Me.btnLoad.Text = "加载(&L)"
        '
        'lbladdress
        '
        Me.lbladdress.Location = New System.Drawing.Point(10, 43)
        Me.lbladdress.Name = "lbladdress"
        Me.lbladdress.TabIndex = 1
        Me.lbladdress.Text = "address"
        '
        'lblbirth
        '
        Me.lblbirth.Location = New System.Drawing.Point(10, 76)
        Me.lblbirth.Name = "lblbirth"
        Me.lblbirth.TabIndex = 2
        Me.lblbirth.Text = "birth"
        '
        'lblbp
        '
        Me.lblbp.Location = New System.Drawing.Point(10, 109)
        Me.lblbp.Name = "lblbp"
        Me.lblbp.TabIndex = 3
        Me.lblbp.Text = "bp"
        '
        'lbldemo
        '
        Me.lbldemo.Location = New System.Drawing.Point(10, 142)
        Me.lbldemo.Name = "lbldemo"
        Me.lbldemo.TabIndex = 4
        Me.lbldemo.Text = "demo"
        '
        'lblemail
        '
        Me.lblemail.Location = New System.Drawing.Point(10, 175)
        Me.lblemail.Name = "lblemail"
        Me.lblemail.TabIndex = 5
        Me.lblemail.Text = "email"
        '
        'editaddress
        '
        Me.editaddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.address"))
        Me.editaddress.Location = New System.Drawing.Point(120, 43)
        Me.editaddress.Name = "editaddress"
        Me.editaddress.TabIndex = 6
        Me.editaddress.Text = ""
        '
        'editbirth
        '
        Me.editbirth.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.birth"))
        Me.editbirth.Location = New System.Drawing.Point(120, 76)
        Me.editbirth.Name = "editbirth"
        Me.editbirth.TabIndex = 7
        Me.editbirth.Text = ""
        '
        'editbp
        '
        Me.editbp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.bp"))
        Me.editbp.Location = New System.Drawing.Point(120, 109)
        Me.editbp.Name = "editbp"
        Me.editbp.TabIndex = 8
        Me.editbp.Text = ""
        '
        'editdemo
        '
        Me.editdemo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.demo"))
        Me.editdemo.Location = New System.Drawing.Point(120, 142)
        Me.editdemo.Name = "editdemo"
        Me.editdemo.TabIndex = 9
        Me.editdemo.Text = ""
        '
        'editemail
        '
        Me.editemail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.email"))
        Me.editemail.Location = New System.Drawing.Point(120, 175)
        Me.editemail.Name = "editemail"
        Me.editemail.TabIndex = 10
        Me.editemail.Text = ""
        '
        'lblid
        '
        Me.lblid.Location = New System.Drawing.Point(230, 43)
        Me.lblid.Name = "lblid"
        Me.lblid.TabIndex = 11
        Me.lblid.Text = "id"
        '
        'lblmobile
        '
        Me.lblmobile.Location = New System.Drawing.Point(230, 76)
        Me.lblmobile.Name = "lblmobile"
        Me.lblmobile.TabIndex = 12
        Me.lblmobile.Text = "mobile"
        '
        'lblname
        '
        Me.lblname.Location = New System.Drawing.Point(230, 109)
        Me.lblname.Name = "lblname"
        Me.lblname.TabIndex = 13
        Me.lblname.Text = "name"
        '
        'lblpc
        '
        Me.lblpc.Location = New System.Drawing.Point(230, 142)
        Me.lblpc.Name = "lblpc"
        Me.lblpc.TabIndex = 14
        Me.lblpc.Text = "pc"
        '
        'lblphone
        '
        Me.lblphone.Location = New System.Drawing.Point(230, 175)
        Me.lblphone.Name = "lblphone"
        Me.lblphone.TabIndex = 15
        Me.lblphone.Text = "phone"
        '
        'editid
        '
        Me.editid.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.id"))
        Me.editid.Location = New System.Drawing.Point(340, 43)
        Me.editid.Name = "editid"
        Me.editid.TabIndex = 16
        Me.editid.Text = ""
        '
        'editmobile
        '
        Me.editmobile.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.mobile"))
        Me.editmobile.Location = New System.Drawing.Point(340, 76)
        Me.editmobile.Name = "editmobile"
        Me.editmobile.TabIndex = 17
        Me.editmobile.Text = ""
        '
        'editname
        '
        Me.editname.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.name"))
        Me.editname.Location = New System.Drawing.Point(340, 109)
        Me.editname.Name = "editname"
        Me.editname.TabIndex = 18
        Me.editname.Text = ""
        '
        'editpc
        '
        Me.editpc.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.pc"))
        Me.editpc.Location = New System.Drawing.Point(340, 142)
        Me.editpc.Name = "editpc"
        Me.editpc.TabIndex = 19
        Me.editpc.Text = ""
        '
        'editphone
        '
        Me.editphone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet1, "detail.phone"))
        Me.editphone.Location = New System.Drawing.Point(340, 175)
        Me.editphone.Name = "editphone"
        Me.editphone.TabIndex = 20
        Me.editphone.Text = ""
        '
        'btnNavFirst
        '
        Me.btnNavFirst.Location = New System.Drawing.Point(195, 208)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 21
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.Location = New System.Drawing.Point(235, 208)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 22
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.Location = New System.Drawing.Point(270, 208)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 23
        Me.lblNavLocation.Text = "无记录"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.Location = New System.Drawing.Point(365, 208)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 24
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(400, 208)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 25
        Me.btnLast.Text = ">>"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(195, 241)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.TabIndex = 26
        Me.btnAdd.Text = "添加(&A)"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(280, 241)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TabIndex = 27
        Me.btnDelete.Text = "删除(&D)"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(365, 241)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "取消(&C)"
        '
        'DataForm3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(442, 289)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.lbladdress)
        Me.Controls.Add(Me.lblbirth)
        Me.Controls.Add(Me.lblbp)
        Me.Controls.Add(Me.lbldemo)
        Me.Controls.Add(Me.lblemail)
        Me.Controls.Add(Me.editaddress)
        Me.Controls.Add(Me.editbirth)
        Me.Controls.Add(Me.editbp)
        Me.Controls.Add(Me.editdemo)
        Me.Controls.Add(Me.editemail)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.lblmobile)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.lblpc)
        Me.Controls.Add(Me.lblphone)
        Me.Controls.Add(Me.editid)
        Me.Controls.Add(Me.editmobile)
        Me.Controls.Add(Me.editname)
        Me.Controls.Add(Me.editpc)
        Me.Controls.Add(Me.editphone)
        Me.Controls.Add(Me.btnNavFirst)
        Me.Controls.Add(Me.btnNavPrev)
        Me.Controls.Add(Me.lblNavLocation)
        Me.Controls.Add(Me.btnNavNext)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "DataForm3"
        Me.Text = "DataForm3"
        CType(Me.objDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
