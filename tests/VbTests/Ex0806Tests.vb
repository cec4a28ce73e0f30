Imports Xunit

Public Class Ex0806Tests

    <Fact>
    Public Sub ItemsWithCodeShowCommentaryOnSelectAndPoemOnClick()
        Using form As New ex0806.Form1()
            form.Show()
            ' TextBox1 must use ContextMenu1 for its items to reach the text box.
            Assert.Same(form.ContextMenu1, form.TextBox1.ContextMenu)
            ' Each tuple holds a menu item, text expected once the item is selected, and text
            ' expected once it is clicked.
            For Each item In {(form.LB_KZX, "李白于开元", "峨眉山月半轮秋"), (form.SS, "赤壁怀古为主题", "大江东去"), (form.MZY, "28个字", "枯藤老树昏鸦")}
                ' PerformSelect raises Select as hovering would, which shows the commentary. The
                ' click then shows the poem.
                item.Item1.PerformSelect()
                Assert.Contains(item.Item2, form.TextBox1.Text)
                item.Item1.PerformClick()
                Assert.Contains(item.Item3, form.TextBox1.Text)
            Next
        End Using
    End Sub
End Class
