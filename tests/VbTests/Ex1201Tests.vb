Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Data.Sqlite
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test and calls Dispose after it, so every test gets its own
''' folder, database and seeded form. Tests must not run in parallel, because CurrentDirectory is
''' process-wide; Ui.vb's assembly attribute turns parallelization off.
''' </summary>
Public Class Ex1201Tests
    Implements IDisposable

    ' Each test runs in its own working folder, where the program makes its database file.
    Private ReadOnly home As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A random folder name keeps each test's database file apart from others.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly form As ex1201.Form1

    Public Sub New()
        ' The data source name is used as a file name in the working folder. The folder must be
        ' set before Start, so the program creates its database here from the schema.
        Environment.CurrentDirectory = dir
        form = Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form goes first, then the old folder is restored. Only then can the temporary
        ' folder, database included, be deleted.
        form.Dispose()
        Environment.CurrentDirectory = home
        Directory.Delete(dir, True)
    End Sub

    ' Rows as if typed into the database elsewhere, then listed with 浏览全部记录.
    Private Shared Function Start(Optional seed As Boolean = True) As ex1201.Form1
        Dim form As New ex1201.Form1()
        form.Show()
        form.btnall.PerformClick()
        If Not seed Then Return form
        ' This connection uses the same data source name as the program, so it writes the
        ' program's file. Pooling=False releases the file on dispose, as the program's own
        ' connection does.
        Using db As New SqliteConnection("Data Source=F:\vb.app\ch12\ex1201\bin\address.mdb;Pooling=False"), cmd = db.CreateCommand()
            db.Open()
            ' The schema's date check calls isdate, which only the program's own connection has.
            cmd.CommandText = "pragma ignore_check_constraints = on; insert into detail(name, birth, phone, address) values ('张三', '1990-01-01', '010-1234', '北京路1号'), " &
                "('李四', '1985-05-06', '021-5555', '上海路2号'), ('王五', '1970-12-31', '', '北京路3号')"
            ' The three rows get ids 1, 2 and 3 in this order, which the tests below rely on.
            cmd.ExecuteNonQuery()
        End Using
        ' A second browse-all loads the seeded rows into the form.
        form.btnall.PerformClick()
        Return form
    End Function

    Private Function Shown() As String()
        ' The position label, the name and the id shown, for comparing the record in view.
        Return {form.lblposition.Text, form.txtname.Text, form.txtid.Text}
    End Function

    <Fact>
    Public Sub BrowseAllListsTheDatabaseMadeFromTheSchema()
        Assert.Equal({"该通讯录共3条记录，当前为第1条，id为", "张三", "1"}, Shown())
        ' The birth text depends on culture, so it is compared as a Date.
        Assert.Equal(#1/1/1990#, CDate(form.txtbirth.Text))
        ' A fresh subfolder holds no database, so Start(False) makes a new, empty one.
        Environment.CurrentDirectory = Directory.CreateDirectory("empty").FullName
        Using fresh = Start(False)
            Assert.Equal("没有任何记录", fresh.lblposition.Text)
        End Using
        ' The relative name resolves in the new folder, which shows the file was created there.
        ' Dispose deletes it along with dir.
        Assert.True(File.Exists("F:\vb.app\ch12\ex1201\bin\address.mdb"))
    End Sub

    <Fact>
    Public Sub SearchesByNameAndAsksForOne()
        ' A name with surrounding spaces still finds exactly one row.
        form.txtsname.Text = " 李四 "
        form.btnsearch.PerformClick()
        Assert.Equal({"搜索结果共1条记录，当前为第1条，id为", "李四", "2"}, Shown())
        form.txtsname.Text = " "
        ' A blank name shows a message instead of searching.
        Assert.Equal({"请输入姓名!"}, Ui.Answer(AddressOf form.btnsearch.PerformClick))
        form.btnall.PerformClick()
        Assert.Equal("该通讯录共3条记录，当前为第1条，id为", form.lblposition.Text)
    End Sub

    <Fact>
    Public Sub MovesFirstPreviousNextLastAndStopsAtTheEnds()
        Dim labels As New List(Of String)
        ' Order: last, next at the end (stays), previous, first, previous at the start (stays),
        ' then next.
        For Each button In {form.btnlast, form.btnnext, form.btnprevious, form.btnfirst, form.btnprevious, form.btnnext}
            button.PerformClick()
            labels.Add(form.lblposition.Text.Replace("该通讯录共3条记录，当前为", "") & form.txtname.Text)
        Next
        Assert.Equal({"第3条，id为王五", "第3条，id为王五", "第2条，id为李四", "第1条，id为张三", "第1条，id为张三", "第2条，id为李四"}, labels)
    End Sub

    <Fact>
    Public Sub AddsARowAndWantsAName()
        ' The first click switches to add mode. The caption changes, fields are cleared to their
        ' defaults, the name becomes editable, and modify and navigation are disabled.
        form.btnadd.PerformClick()
        Assert.Equal({"确认", "", "@", "13"}, {form.btnadd.Text, form.txtname.Text, form.txtemail.Text, form.txtmobile.Text})
        Assert.False(form.txtname.ReadOnly Or form.btnmodify.Enabled Or form.btnnext.Enabled)
        ' "OK" confirms the add, but the empty name is refused with a second message and the
        ' button stays in confirm mode.
        Assert.Equal({"确定添加吗?", "姓名不能为空!"}, Ui.Answer(AddressOf form.btnadd.PerformClick, "OK"))
        Assert.Equal("确认", form.btnadd.Text)
        form.txtname.Text = "赵六"
        form.txtbirth.Text = "1988-8-8"
        form.txtaddress.Text = "南京路4号"
        ' With a name, a date and an address, the add goes through, and the new row becomes row 4
        ' with id 4.
        Assert.Equal({"确定添加吗?"}, Ui.Answer(AddressOf form.btnadd.PerformClick, "OK"))
        ' The program stores each value with one trailing space.
        Assert.Equal({"该通讯录共4条记录，当前为第4条，id为", "赵六 ", "4"}, Shown())
        Assert.Equal({"添加", "南京路4号 "}, {form.btnadd.Text, form.txtaddress.Text})
        Assert.Equal(#8/8/1988#, CDate(form.txtbirth.Text))
        ' After a successful add, the form returns to browse mode.
        Assert.True(form.txtname.ReadOnly And form.btnmodify.Enabled And form.btnnext.Enabled)
    End Sub

    <Fact>
    Public Sub FindsAnAddedRowByNameAsJetComparesText()
        form.btnadd.PerformClick()
        form.txtname.Text = "ZhangWei"
        form.txtbirth.Text = "1999-9-9"
        form.txtaddress.Text = "北京路5号"
        Ui.Answer(AddressOf form.btnadd.PerformClick, "OK")
        form.txtsname.Text = "zhangwei"
        form.btnsearch.PerformClick()
        Assert.Equal({"搜索结果共1条记录，当前为第1条，id为", "ZhangWei ", "4"}, Shown())
        ' Selecting the second tab opens the search window, which is then found among the open
        ' forms.
        form.brower.SelectedTab = form.TabPage2
        Using search = Application.OpenForms.OfType(Of ex1201.search)().Single()
            search.txtnm.Text = "ZhangWei"
            search.txtaddrs.Text = "北京路5号"
            ' rb1 asks for exact matching.
            search.rb1.Checked = True
            search.btnsch.PerformClick()
            Assert.Equal(1, CType(search.dgresult.DataSource, DataSet).Tables("detail").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RefusesABirthThatIsNotADateAndKeepsTheBook()
        form.btnadd.PerformClick()
        form.txtname.Text = "赵六"
        Assert.Throws(Of SqliteException)(Sub() Ui.Answer(AddressOf form.btnadd.PerformClick, "OK"))
        form.btnall.PerformClick()
        Assert.Equal("该通讯录共3条记录，当前为第1条，id为", form.lblposition.Text)
        ' Browse-all again shows only the three seeded names, none with an added trailing space.
        Assert.Equal({"张三", "李四", "王五"}, form.Addressdetail11.Tables("detail").Rows.Cast(Of DataRow)().Select(Function(r) r("name")))
    End Sub

    <Fact>
    Public Sub ModifiesTheRowShown()
        form.btnnext.PerformClick()
        ' The birth is kept so the check below can show that modifying leaves it unchanged.
        Dim birth = form.txtbirth.Text
        form.btnmodify.PerformClick()
        Assert.Equal("确认", form.btnmodify.Text)
        ' In modify mode, the fields become editable and add and delete are disabled.
        Assert.False(form.txtphone.ReadOnly Or form.btnadd.Enabled Or form.btndel.Enabled)
        form.txtphone.Text = "021-6666"
        Assert.Equal({"确定修改吗?"}, Ui.Answer(AddressOf form.btnmodify.PerformClick, "OK"))
        ' The view stays on row 2. The name now has a trailing space because the modify rewrites
        ' every value.
        Assert.Equal({"该通讯录共3条记录，当前为第2条，id为", "李四 ", "2"}, Shown())
        Assert.Equal({"021-6666 ", birth, "修改"}, {form.txtphone.Text, form.txtbirth.Text, form.btnmodify.Text})
        Assert.True(form.txtphone.ReadOnly And form.btnadd.Enabled)
    End Sub

    <Fact>
    Public Sub DeletesTheRowShownAndStaysOnTheLast()
        ' Deleting the last row leaves 2 rows and shows the new last one. Its name was never
        ' rewritten, so it has no trailing space.
        form.btnlast.PerformClick()
        Assert.Equal({"确定删除吗?"}, Ui.Answer(AddressOf form.btndel.PerformClick, "OK"))
        Assert.Equal({"该通讯录共2条记录，当前为第2条，id为", "李四", "2"}, Shown())
        ' Cancel at the confirmation keeps the count at 2.
        Ui.Answer(AddressOf form.btndel.PerformClick, "Cancel")
        Assert.Equal("该通讯录共2条记录，当前为第2条，id为", form.lblposition.Text)
    End Sub

    <Fact>
    Public Sub AdvancedSearchFromItsTab()
        form.brower.SelectedTab = form.TabPage2
        Dim search = Application.OpenForms.OfType(Of ex1201.search)().Single()
        ' find fills the name, the join word ("and"/"or") and the address. It picks exact or
        ' partial matching, runs the search, and returns the matched names joined by commas.
        Dim find = Function(name As String, join As String, address As String, exact As Boolean)
                       search.txtnm.Text = name
                       search.cb2.Text = join
                       search.txtaddrs.Text = address
                       search.rb1.Checked = exact
                       search.rb2.Checked = Not exact
                       search.btnsch.PerformClick()
                       Return String.Join(",", CType(search.dgresult.DataSource, DataSet).Tables("detail").Rows.Cast(Of DataRow)().Select(Function(r) r("name")))
                   End Function
        ' An empty name with "and" does not narrow the search; a partial address alone picks two
        ' rows.
        Assert.Equal("张三,王五", find("", "and", "北京", False))
        Assert.Equal("王五", find("五", "and", "北京", False))
        Assert.Equal("张三", find("张三", "and", "北京路1号", True))
        ' Exact matching with "and" needs both fields to match one row, so none is found. Changing
        ' to "or" below accepts either field.
        Assert.Equal("", find("张三", "and", "北京路3号", True))
        Assert.Equal("张三,王五", find("张三", "or", "北京路3号", True))
        ' The search window this test opened is disposed here.
        search.Dispose()
    End Sub

    ''' <summary>
    ''' Exit closes the form, so this runs in a child, in the "child" folder made under dir. Start
    ''' therefore seeds a separate database there.
    ''' </summary>
    Public Shared Sub ClickExit()
        Dim form = Start()
        form.btnlast.PerformClick()
        form.btnexit.PerformClick()
        ' Printing IsDisposed shows whether the exit click closed and disposed the form.
        Console.Write(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitButtonClosesTheWindow()
        ' Exit code 0 and "True" show the window closed and the child ended normally.
        Assert.Equal((0, "True"), Ui.RunInChild(GetType(Ex1201Tests), NameOf(ClickExit), Directory.CreateDirectory("child").FullName))
    End Sub
End Class
