''' <summary>
''' Shows three classical Chinese poems in one text box, driven by three pairs of Select and Click
''' handlers. Highlighting an item (Select) writes a short commentary into TextBox1, and clicking it
''' (Click) replaces that with the poem's title and lines. Every handler overwrites the whole box,
''' so only the most recent text is ever shown. All handlers share the cl line-break field.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        ' 该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' vbCrLf is carriage return plus line feed, the pair a multiline TextBox needs to start a new
    ''' line.
    ''' </summary>
    Dim cl As String = vbCrLf

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ""
        Me.Text = "古诗欣赏"
        ' Right-clicking the text box then opens ContextMenu1 instead of the default edit menu.
        TextBox1.ContextMenu = ContextMenu1
    End Sub

    ''' <summary>
    ''' Select fires while the item is highlighted, before any Click, so the commentary shows first
    ''' and Click then replaces it.
    ''' </summary>
    Private Sub LB_KZX_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_KZX.Select
        Dim str As String
        str = "该诗是李白于开元十三年（公元725年）准备离蜀漫游时所作。"
        str = str & "诗中通过对明月、江水等的描绘，表达对友人的思念。"
        TextBox1.Text = str
    End Sub

    Private Sub LB_KZX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_KZX.Click
        Dim str As String
        ' Two line breaks after the title leave one blank line before the verse; the last line has
        ' no break, so no empty line follows.
        str = "  峨眉山月歌" & cl & cl
        str = str & "峨眉山月半轮秋，" & cl
        str = str & "影入平羌江水流。" & cl
        str = str & "夜发清溪向三峡，" & cl
        str = str & "思君不见下渝州。"
        TextBox1.Text = str
    End Sub

    Private Sub SS_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles SS.Select
        Dim str As String
        ' Pieces are joined without cl, forming one paragraph that the text box wraps itself.
        str = "    这首诗以赤壁怀古为主题，将奔腾浩荡的大江波涛、"
        str = str & "波澜壮阔的历史风云和千古而来风流人物，酣畅淋漓地"
        str = str & "泼墨挥写于大笔之下，抒发了作者宏伟的政治抱负和豪迈"
        str = str & "的英雄气概。"
        TextBox1.Text = str
    End Sub

    Private Sub SS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SS.Click
        Dim str As String
        str = "  念奴娇（赤壁怀古）" & cl & cl
        str = str & "大江东去，" & cl
        str = str & "浪淘尽，千古风流人物。" & cl
        str = str & "故垒西边，人道是、" & cl
        str = str & "三国周郎赤壁。" & cl
        str = str & "乱石穿空，惊涛拍岸，" & cl
        str = str & "卷起千堆雪。" & cl
        str = str & "江山如画，一时多少豪杰。" & cl
        str = str & "遥想公瑾当年，" & cl
        str = str & "小乔初嫁了，雄姿英发。" & cl
        str = str & "羽扇纶巾，谈笑间、" & cl
        str = str & "强虏灰飞烟灭。故国神游，" & cl
        str = str & "多情应笑我，早生华发。" & cl
        str = str & "人生如梦，一樽还酹江月。" & cl
        TextBox1.Text = str
    End Sub

    Private Sub MZY_Select(ByVal sender As Object, ByVal e As System.EventArgs) Handles MZY.Select
        Dim str As String
        str = "这首诗以短短的28个字，雕绘出一幅深有诗情的画面"
        str = str & "和感动人心的意境。"
        TextBox1.Text = str
    End Sub

    Private Sub MZY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MZY.Click
        Dim str As String
        str = "  天净沙  秋思" & cl & cl
        str = str & "枯藤老树昏鸦，" & cl
        str = str & "小桥流水人家，" & cl
        str = str & "古道西风瘦马。" & cl
        str = str & "夕阳西下，" & cl
        str = str & "断肠人在天涯。"
        TextBox1.Text = str
    End Sub
End Class
