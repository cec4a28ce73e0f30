Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports WindowsApplication1
Imports Xunit

Public Class WindowsApplication1Tests

    ' Presses a button as a person does: the focus leaves the text box, which writes its text into the row.
    Private Shared Sub Press(f As Form, ParamArray buttons() As String)
        For Each name In buttons
            f.Controls(name).Focus()
            CType(f.Controls(name), Button).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Focuses the name box before setting its text, so the next Press moves focus away and the
    ''' binding writes the text into the row.
    ''' </summary>
    Private Shared Sub Type(f As Form, name As String)
        f.Controls("editname").Focus()
        f.Controls("editname").Text = name
    End Sub

    ' Shows the form and adds a row for each name, typed into the name box after 添加.
    Private Shared Function Open(form As Type, ParamArray names() As String) As Form
        Dim f = CType(Activator.CreateInstance(form), Form)
        f.Show()
        For Each name In names
            Press(f, "btnAdd")
            ' The last name typed stays only in the box until focus next leaves it: after
            ' Open(form, "Zhang", "Li") the table holds Zhang and the box shows Li.
            Type(f, name)
        Next
        Return f
    End Function

    ' The names of the DataSet's rows (deleted ones aside), the position label and the name box.
    Private Shared Function State(f As Form) As String
        ' Reaches the DataSet through the name box's first binding, so the same helper works for
        ' DataForm2 and DataForm3.
        Dim ds = CType(f.Controls("editname").DataBindings(0).DataSource, DataSet1)
        ' DataViewRowState.CurrentRows leaves out deleted rows and lists added and edited rows
        ' with their current values.
        Dim names = ds.detail.Select("", "", DataViewRowState.CurrentRows).Select(Function(r) r("name").ToString())
        ' Gives "names position box", for example "Zhang,Li 3 的 3 " right after an add, when the
        ' box is still empty.
        Return String.Join(",", names) & " " & f.Controls("lblNavLocation").Text & " " & f.Controls("editname").Text
    End Function

    <Theory, InlineData(GetType(DataForm2)), InlineData(GetType(DataForm3))>
    Public Sub AddKeepsTheTypedRowAtTheNextAdd(form As Type)
        Using f = Open(form, "Zhang", "Li")
            ' Li has not been written yet, so only Zhang is in the table while the position
            ' already shows the second row.
            Assert.Equal("Zhang 2 的 2 Li", State(f))
            Press(f, "btnAdd")
            ' Pressing add moves focus off the box, which commits Li before the new empty row
            ' becomes 3 of 3.
            Assert.Equal("Zhang,Li 3 的 3 ", State(f))
        End Using
    End Sub

    <Theory, InlineData(GetType(DataForm2)), InlineData(GetType(DataForm3))>
    Public Sub EditIsKeptWhenMoving(form As Type)
        Using f = Open(form, "Zhang", "Li")
            Press(f, "btnNavFirst")
            Type(f, "Wang")
            Press(f, "btnNavNext")
            ' Moving to the next row commits Wang over Zhang.
            Assert.Equal("Wang,Li 2 的 2 Li", State(f))
        End Using
    End Sub

    <Theory, InlineData(GetType(DataForm2)), InlineData(GetType(DataForm3))>
    Public Sub CancelUndoesTheEditAndDropsANewRow(form As Type)
        Using f = Open(form, "Zhang", "Li")
            Press(f, "btnNavFirst")
            Type(f, "Wang")
            Press(f, "btnCancel")
            ' Cancel brings back Zhang and keeps the position on the first row.
            Assert.Equal("Zhang,Li 1 的 2 Zhang", State(f))
            Press(f, "btnAdd")
            Type(f, "Zhao")
            Press(f, "btnCancel")
            ' A cancelled new row is removed, and the position falls back to the last remaining
            ' row, 2 of 2.
            Assert.Equal("Zhang,Li 2 的 2 Li", State(f))
        End Using
    End Sub

    <Theory, InlineData(GetType(DataForm2)), InlineData(GetType(DataForm3))>
    Public Sub DeleteRemovesTheCurrentRowAndEmptiesTheBoxesWithTheLast(form As Type)
        Using f = Open(form, "Zhang", "Li", "Zhao")
            Press(f, "btnNavFirst", "btnNavNext", "btnDelete")
            ' Deleting Li at position 2 moves Zhao up into position 2.
            Assert.Equal("Zhang,Zhao 2 的 2 Zhao", State(f))
            Press(f, "btnDelete", "btnDelete", "btnDelete")
            ' Three deletes against two rows, so a delete on an empty table must not fail.
            Assert.Equal(" 0 的 0 ", State(f))
            Assert.All(f.Controls.OfType(Of TextBox)(), Sub(box) Assert.Equal("", box.Text))
        End Using
    End Sub

    <Theory, InlineData(GetType(DataForm2)), InlineData(GetType(DataForm3))>
    Public Sub NavigationMovesAndStopsAtTheEnds(form As Type)
        Using f = Open(form, "Zhang", "Li", "Zhao")
            Dim seen = {"btnNavFirst", "btnNavPrev", "btnNavNext", "btnLast", "btnNavNext"}.Select(
                Function(b)
                    Press(f, b)
                    Return f.Controls("lblNavLocation").Text & " " & f.Controls("editname").Text
                End Function).ToArray()
            ' Previous on the first row and next on the last row leave the position unchanged.
            Assert.Equal({"1 的 3 Zhang", "1 的 3 Zhang", "2 的 3 Li", "3 的 3 Zhao", "3 的 3 Zhao"}, seen)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAcceptsTheChanges()
        Using f = Open(GetType(DataForm2), "Zhang", "Li")
            Press(f, "btnUpdate")
            Assert.Equal("Zhang,Li 2 的 2 Li", State(f))
            Assert.False(CType(f, DataForm2).objDataSet1.HasChanges())
        End Using
    End Sub

    <Fact>
    Public Sub CancelAllRestoresTheLastUpdate()
        Using f = Open(GetType(DataForm2), "Zhang", "Li")
            Press(f, "btnUpdate", "btnNavFirst")
            Type(f, "Wang")
            Press(f, "btnAdd")
            Type(f, "Zhao")
            Press(f, "btnCancelAll")
            ' The edit to Wang and the added Zhao are both undone, back to the rows as they were
            ' at the update.
            Assert.Equal("Zhang,Li 2 的 2 Li", State(f))
            Press(f, "btnDelete", "btnCancelAll")
            ' The deleted current row comes back, and the position returns to the first row.
            Assert.Equal("Zhang,Li 1 的 2 Zhang", State(f))
        End Using
    End Sub

    <Fact>
    Public Sub LoadClearsTheRows()
        Using f = Open(GetType(DataForm2), "Zhang", "Li")
            Press(f, "btnUpdate", "btnLoad")
            ' Only the names and the position are checked, because the box text after loading is
            ' not asserted.
            Assert.StartsWith(" 0 的 0", State(f))
        End Using
    End Sub
End Class
