''' <summary>
''' Browses, searches and edits the detail table of an address book through a dataset, a shared
''' OleDb adapter and one connection that each handler opens and closes around its own command.
''' Every view goes through the binding manager for the dataset's "detail" table, whose Position
''' picks the shown row and which showposition reports in the label. Add and modify are two-step
''' buttons whose caption switches between 添加/修改 and 确认, with setall locking the boxes and unlocking
''' navigation between the steps. Search and list-all replace the adapter's select text, and every
''' later refill reuses that text.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Prefix of the position label: 该通讯录 while the whole book is listed, 搜索结果 after a search.
    ''' showposition reads it, and btnsearch, btnall and a confirmed add set it.
    ''' </summary>
    Dim headstr As String = "该通讯录"

    Public Sub showposition()
        Dim tablenum As Integer
        tablenum = Me.BindingContext.Item(Addressdetail11, "detail").Count
        ' With no rows the label says so instead of giving a count, so an empty search result
        ' shows 没有任何记录.
        If tablenum = 0 Then
            lblposition.Text = "没有任何记录"
        Else
            Dim num As Integer
            ' Position is zero-based, so with 10 rows and Position 2 the label reads
            ' 共10条记录，当前为第3条.
            num = Me.BindingContext.Item(Addressdetail11, "detail").Position + 1
            lblposition.Text = headstr & "共" & tablenum.ToString & _
                            "条记录，当前为第" & num.ToString & "条，id为"
        End If
    End Sub
    ''' <summary>
    ''' True gives browse mode, with the boxes read-only and the navigation, delete, search and list
    ''' buttons enabled. False gives edit mode, where the row cannot be moved, deleted or replaced
    ''' by a search while its text is being typed. txtid is not touched here.
    ''' </summary>
    Private Sub setall(ByVal tf As Boolean)
        txtname.ReadOnly = tf
        txtbirth.ReadOnly = tf
        txtemail.ReadOnly = tf
        txtphone.ReadOnly = tf
        txtmobile.ReadOnly = tf
        txtbp.ReadOnly = tf
        txtaddress.ReadOnly = tf
        txtpc.ReadOnly = tf
        txtdemo.ReadOnly = tf

        btnfirst.Enabled = tf
        btnprevious.Enabled = tf
        btnnext.Enabled = tf
        btnlast.Enabled = tf
        btndel.Enabled = tf
        btnsearch.Enabled = tf
        btnall.Enabled = tf
    End Sub


    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

    End Sub

    Private Sub btnprevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprevious.Click
        ' The guard keeps Position from going below 0, so on the first row it stays at 0.
        If Me.BindingContext.Item(Addressdetail11, "detail").Position >= 1 Then
            Me.BindingContext.Item(Addressdetail11, "detail").Position -= 1
        Else
            Me.BindingContext.Item(Addressdetail11, "detail").Position = 0
        End If
        showposition()
    End Sub

    Private Sub btnfirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfirst.Click
        Me.BindingContext.Item(Addressdetail11, "detail").Position = 0
        showposition()
    End Sub

    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnext.Click
        ' The binding manager stops at the last row.
        Me.BindingContext.Item(Addressdetail11, "detail").Position += 1
        showposition()
    End Sub

    Private Sub btnlast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlast.Click
        Me.BindingContext.Item(Addressdetail11, "detail").Position = Me.BindingContext.Item(Addressdetail11, "detail").Count - 1
        showposition()
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Dim i As Integer
        showposition()
        If Me.BindingContext.Item(Addressdetail11, "detail").Position <> i Then
            Me.BindingContext.Item(Addressdetail11, "detail").Position -= 1
        Else
            Me.BindingContext.Item(Addressdetail11, "detail").Position = 0
        End If
        Me.Close()
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click

        ' The caption holds the state: 确认 commits the typed row, and 添加 starts a new one.
        If btnadd.Text = "确认" Then
            Dim i As Integer
            ' Saved so that a cancel can return to the row that was shown before the add began.
            i = Me.BindingContext.Item(Addressdetail11, "detail").Position
            If MessageBox.Show("确定添加吗?", "我的通讯录-确认", MessageBoxButtons.OKCancel) = DialogResult.OK Then

                ' A blank name leaves the form in edit mode with the caption still 确认, so the user
                ' can fill in the name and confirm again.
                If Trim(txtname.Text) = "" Then
                    MessageBox.Show("姓名不能为空!")
                    Exit Sub
                End If

                Dim sqlprint, name, birth, id, email, phone, mobile, bp, address, pc, demo As String
                ' Each value gets one trailing space, so an empty box is stored as a single space
                ' rather than as empty text.
                name = txtname.Text & " "
                birth = txtbirth.Text & " "
                email = txtemail.Text & " "
                phone = txtphone.Text & " "
                mobile = txtmobile.Text & " "
                bp = txtbp.Text & " "
                address = txtaddress.Text & " "
                pc = txtpc.Text & " "
                demo = txtdemo.Text & " "
                id = txtid.Text
                ' OleDb placeholders are positional, so the AddWithValue calls below must follow
                ' the column order in this text, and the names given to them are only labels. id
                ' is left out of the insert.
                sqlprint = "insert into detail(name,birth,email,phone,mobile,bp,address,pc,demo) values(?,?,?,?,?,?,?,?,?)"
                OleDbConnection1.Open()
                Try
                    Dim cmd As New System.Data.OleDb.OleDbCommand(sqlprint, OleDbConnection1)
                    cmd.Parameters.AddWithValue("name", name)
                    cmd.Parameters.AddWithValue("birth", birth)
                    cmd.Parameters.AddWithValue("email", email)
                    cmd.Parameters.AddWithValue("phone", phone)
                    cmd.Parameters.AddWithValue("mobile", mobile)
                    cmd.Parameters.AddWithValue("bp", bp)
                    cmd.Parameters.AddWithValue("address", address)
                    cmd.Parameters.AddWithValue("pc", pc)
                    cmd.Parameters.AddWithValue("demo", demo)
                    cmd.ExecuteNonQuery()
                    ' The refill lists the whole book, as after a search the new row would not be
                    ' among the results.
                    Me.OleDbDataAdapter1.SelectCommand.CommandText = "select * from detail"
                    Me.OleDbDataAdapter1.SelectCommand.Parameters.Clear()
                    headstr = "该通讯录"
                    Addressdetail11.Clear()
                    Me.OleDbDataAdapter1.Fill(Addressdetail11)
                    ' The binding manager clamps a Position past the end to the last row, so
                    ' setting Count shows the last row of the refilled table.
                    BindingContext.Item(Addressdetail11, "detail").Position = BindingContext.Item(Addressdetail11, "detail").Count
                Finally
                    OleDbConnection1.Close()
                End Try
            Else
                ' Cancelling refills the dataset to drop anything typed into the boxes, then
                ' returns to the saved row.
                Addressdetail11.Clear()
                Me.OleDbDataAdapter1.Fill(Addressdetail11)
                BindingContext.Item(Addressdetail11, "detail").Position = i
            End If

            showposition()
            btnadd.Text = "添加"
            btnmodify.Enabled = True
            setall(True)
        ElseIf btnadd.Text = "添加" Then
            txtname.Text = ""
            txtbirth.Text = ""
            txtemail.Text = "@"
            txtphone.Text = ""
            txtmobile.Text = "13"
            txtbp.Text = ""
            txtaddress.Text = ""
            txtpc.Text = ""
            txtdemo.Text = ""
            btnadd.Text = "确认"
            btnmodify.Enabled = False
            setall(False)
        Else
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        Dim sqlprint, name, birth, id, email, phone, mobile, bp, address, pc, demo As String
        Dim i As Integer
        If btnmodify.Text = "确认" Then
            ' Saved so that the same row index is shown again after the refill.
            i = Me.BindingContext.Item(Addressdetail11, "detail").Position
            If MessageBox.Show("确定修改吗?", "我的通讯录-确认", MessageBoxButtons.OKCancel) = DialogResult.OK Then

                If Me.txtname.Text = "" Then
                    MessageBox.Show("姓名不能为空!")
                    Exit Sub
                End If

                name = RTrim(Me.txtname.Text) & " "
                birth = RTrim(Me.txtbirth.Text) & " "
                email = RTrim(Me.txtemail.Text) & " "
                phone = RTrim(Me.txtphone.Text) & " "
                mobile = RTrim(Me.txtmobile.Text) & " "
                bp = RTrim(Me.txtbp.Text) & " "
                address = RTrim(Me.txtaddress.Text) & " "
                pc = RTrim(Me.txtpc.Text) & " "
                demo = RTrim(Me.txtdemo.Text) & " "
                id = Me.txtid.Text
                ' The boxes show the stored text with its one trailing space, which RTrim drops
                ' before the space is added again.

                sqlprint = "update detail set"
                sqlprint += " name=?"
                sqlprint += ",birth=?"
                sqlprint += ",email=?"
                sqlprint += ",phone=?"
                sqlprint += ",mobile=?"
                sqlprint += ",bp=?"
                sqlprint += ",address=?"
                sqlprint += ",pc=?"
                sqlprint += ",demo=?"
                ' The id condition comes last in the text, so its parameter must be added last.
                sqlprint += " where id=?"
                OleDbConnection1.Open()
                Try
                    Dim cmd As New System.Data.OleDb.OleDbCommand(sqlprint, OleDbConnection1)
                    cmd.Parameters.AddWithValue("name", name)
                    cmd.Parameters.AddWithValue("birth", birth)
                    cmd.Parameters.AddWithValue("email", email)
                    cmd.Parameters.AddWithValue("phone", phone)
                    cmd.Parameters.AddWithValue("mobile", mobile)
                    cmd.Parameters.AddWithValue("bp", bp)
                    cmd.Parameters.AddWithValue("address", address)
                    cmd.Parameters.AddWithValue("pc", pc)
                    cmd.Parameters.AddWithValue("demo", demo)
                    ' Val turns the id text into a number, and text that is not numeric gives 0.
                    cmd.Parameters.AddWithValue("id", Val(id))
                    cmd.ExecuteNonQuery()
                    Me.Addressdetail11.Clear()

                    Me.OleDbDataAdapter1.Fill(Me.Addressdetail11)
                Finally
                    OleDbConnection1.Close()
                End Try
            Else
                Me.Addressdetail11.Clear()
                Me.OleDbDataAdapter1.Fill(Me.Addressdetail11)
            End If
            ' Both OK and cancel end here, putting the saved index back into the refilled table.
            BindingContext.Item(Addressdetail11, "detail").Position = i
            showposition()
            setall(True)
            btnmodify.Text = "修改"
            btnadd.Enabled = True
        ElseIf btnmodify.Text = "修改" Then
            ' The first press only unlocks the boxes, and the update runs on the second press.
            btnmodify.Text = "确认"
            setall(False)
        End If

        ' Add stays disabled while a modify is pending. Completing the modify re-enables it in the
        ' branch above.
        If btnmodify.Text = "确认" Then
            btnadd.Enabled = False
        Else
        End If
    End Sub

    Private Sub btndel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndel.Click
        Dim i As Integer
        ' Example: with 5 rows and the last one (index 4) deleted, 4 rows remain and i stays 4.
        ' The check below sets i to Count, and the binding manager clamps that to index 3, the new
        ' last row. Deleting a middle row keeps the same index, which then shows the following
        ' row.
        i = Me.BindingContext.Item(Addressdetail11, "detail").Position
        If MessageBox.Show("确定删除吗?", "我的通讯录-确认", MessageBoxButtons.OKCancel) = DialogResult.OK Then
            Dim sqlprint As String
            sqlprint = "delete * from detail where id=?"

            OleDbConnection1.Open()

            Dim cmd As New System.Data.OleDb.OleDbCommand(sqlprint, OleDbConnection1)
            ' The row to delete is taken from the id box, so it is the row currently shown.
            cmd.Parameters.AddWithValue("id", Val(txtid.Text))
            cmd.ExecuteNonQuery()
            Me.Addressdetail11.Clear()
            Me.OleDbDataAdapter1.Fill(Me.Addressdetail11)
            If i >= BindingContext.Item(Addressdetail11, "detail").Count Then
                i = BindingContext.Item(Addressdetail11, "detail").Count
            End If
            BindingContext.Item(Addressdetail11, "detail").Position = i
            showposition()
            OleDbConnection1.Close()
        End If

    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        ' A blank name is refused before the adapter's query is changed, so the current list stays
        ' as it is.
        If Trim(txtsname.Text) = "" Then
            MessageBox.Show("请输入姓名!")
            Exit Sub
        End If

        Dim sqlprint As String
        sqlprint = "select * from detail where name=?"
        OleDbConnection1.Open()
        ' The shared adapter keeps this text and parameter until the list-all handler or an add
        ' resets them. The refills in modify and delete reuse whatever query was set last.
        Me.OleDbDataAdapter1.SelectCommand.CommandText = sqlprint
        Me.OleDbDataAdapter1.SelectCommand.Parameters.Clear()
        ' The trimmed text is compared with =, so only an exact name matches, not a pattern.
        Me.OleDbDataAdapter1.SelectCommand.Parameters.AddWithValue("name", Trim(txtsname.Text))
        Me.Addressdetail11.Clear()
        ' Filling into the table named detail keeps the results in the table that the binding
        ' manager and the navigation read.
        Me.OleDbDataAdapter1.Fill(Me.Addressdetail11, "detail")
        OleDbConnection1.Close()
        headstr = "搜索结果"
        showposition()
    End Sub

    Private Sub txtname_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.MouseEnter
        ' Hovering over the name box moves focus to the search box, but not while a name is typed
        ' in add or modify.
        If txtname.ReadOnly Then
            txtsname.Focus()
            txtsname.SelectAll()
        End If
    End Sub

    Private Sub btnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnall.Click
        Dim sqlprint As String
        ' Restores the unfiltered query so that this fill and later refills list the whole book
        ' again.
        sqlprint = "select * from detail"
        OleDbConnection1.Open()
        Me.OleDbDataAdapter1.SelectCommand.CommandText = sqlprint
        Me.OleDbDataAdapter1.SelectCommand.Parameters.Clear()
        Me.Addressdetail11.Clear()
        Me.OleDbDataAdapter1.Fill(Me.Addressdetail11, "detail")
        OleDbConnection1.Close()
        headstr = "该通讯录"
        showposition()
    End Sub

    Private Sub brower_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles brower.SelectedIndexChanged
        ' The 高级查询 tab opens the search form, which searches through this form's connection.
        If brower.SelectedTab Is TabPage2 Then
            ' A new form is created each time the tab becomes selected. SelectedIndexChanged fires
            ' only when the selection changes, so the user must leave the tab and come back to
            ' open another one.
            Dim frm As New search
            frm.Owner = Me
            frm.Show()
        End If
    End Sub
End Class
