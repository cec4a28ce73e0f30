Partial Class Form1
    Inherits System.Windows.Forms.Form

    ' 窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ' 注意: 以下过程是 Windows 窗体设计器所必需的
    ' 可以使用 Windows 窗体设计器修改它。  
    ' 不要使用代码编辑器修改它。
    Friend WithEvents BJY_CHG As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ZKJ As System.Windows.Forms.MenuItem
    Friend WithEvents TS As System.Windows.Forms.MenuItem
    Friend WithEvents DF_DYYL As System.Windows.Forms.MenuItem
    Friend WithEvents GHQ As System.Windows.Forms.MenuItem
    Friend WithEvents LB_KZX As System.Windows.Forms.MenuItem
    Friend WithEvents SC As System.Windows.Forms.MenuItem
    Friend WithEvents MZY As System.Windows.Forms.MenuItem
    Friend WithEvents SS As System.Windows.Forms.MenuItem
    Friend WithEvents EYX As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents WAS As System.Windows.Forms.MenuItem
    Friend WithEvents YQ As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.TS = New System.Windows.Forms.MenuItem()
        Me.LB_KZX = New System.Windows.Forms.MenuItem()
        Me.DF_DYYL = New System.Windows.Forms.MenuItem()
        Me.BJY_CHG = New System.Windows.Forms.MenuItem()
        Me.SC = New System.Windows.Forms.MenuItem()
        Me.SS = New System.Windows.Forms.MenuItem()
        Me.EYX = New System.Windows.Forms.MenuItem()
        Me.WAS = New System.Windows.Forms.MenuItem()
        Me.YQ = New System.Windows.Forms.MenuItem()
        Me.MZY = New System.Windows.Forms.MenuItem()
        Me.GHQ = New System.Windows.Forms.MenuItem()
        Me.ZKJ = New System.Windows.Forms.MenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.TS, Me.SC, Me.YQ})
        '
        'TS
        '
        Me.TS.Index = 0
        Me.TS.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.LB_KZX, Me.DF_DYYL, Me.BJY_CHG})
        Me.TS.Text = "唐诗"
        '
        'LB_KZX
        '
        Me.LB_KZX.Index = 0
        Me.LB_KZX.Text = "李白：峨眉山月歌"
        '
        'DF_DYYL
        '
        Me.DF_DYYL.Index = 1
        Me.DF_DYYL.Text = "杜甫：登岳阳楼"
        '
        'BJY_CHG
        '
        Me.BJY_CHG.Index = 2
        Me.BJY_CHG.Text = "白居易：长恨歌"
        '
        'SC
        '
        Me.SC.Index = 1
        Me.SC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SS, Me.EYX, Me.WAS})
        Me.SC.Text = "宋词"
        '
        'SS
        '
        Me.SS.Index = 0
        Me.SS.Text = "苏轼：念奴娇•赤壁怀古"
        '
        'EYX
        '
        Me.EYX.Index = 1
        Me.EYX.Text = "欧阳修：蝶恋花•庭院深深深几许"
        '
        'WAS
        '
        Me.WAS.Index = 2
        Me.WAS.Text = "王安石：桂枝香•登临送目"
        '
        'YQ
        '
        Me.YQ.Index = 2
        Me.YQ.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MZY, Me.GHQ, Me.ZKJ})
        Me.YQ.Text = "元曲"
        '
        'MZY
        '
        Me.MZY.Index = 0
        Me.MZY.Text = "马志远：越调•天净沙•秋思"
        '
        'GHQ
        '
        Me.GHQ.Index = 1
        Me.GHQ.Text = "关汉卿：南吕•四块玉•别情"
        '
        'ZKJ
        '
        Me.ZKJ.Index = 2
        Me.ZKJ.Text = "张可久：双调•折桂令•西陵送别"
        '
        'TextBox1
        '
        Me.TextBox1.ContextMenu = Me.ContextMenu1
        Me.TextBox1.Font = New System.Drawing.Font("幼圆", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(8, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(288, 144)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(304, 157)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
