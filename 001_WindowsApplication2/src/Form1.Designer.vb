Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.a5 = New System.Windows.Forms.TextBox()
        Me.a4 = New System.Windows.Forms.TextBox()
        Me.a1 = New System.Windows.Forms.TextBox()
        Me.a2 = New System.Windows.Forms.TextBox()
        Me.a3 = New System.Windows.Forms.TextBox()
        Me.b1 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'a5
        '
        Me.a5.Location = New System.Drawing.Point(152, 88)
        Me.a5.Name = "a5"
        Me.a5.TabIndex = 0
        Me.a5.Text = ""
        '
        'a4
        '
        Me.a4.Location = New System.Drawing.Point(152, 56)
        Me.a4.Name = "a4"
        Me.a4.TabIndex = 1
        Me.a4.Text = ""
        '
        'a1
        '
        Me.a1.Location = New System.Drawing.Point(16, 56)
        Me.a1.Name = "a1"
        Me.a1.TabIndex = 2
        Me.a1.Text = ""
        '
        'a2
        '
        Me.a2.Location = New System.Drawing.Point(16, 88)
        Me.a2.Name = "a2"
        Me.a2.TabIndex = 3
        Me.a2.Text = ""
        '
        'a3
        '
        Me.a3.Location = New System.Drawing.Point(16, 120)
        Me.a3.Name = "a3"
        Me.a3.TabIndex = 4
        Me.a3.Text = ""
        '
        'b1
        '
        Me.b1.Location = New System.Drawing.Point(40, 176)
        Me.b1.Name = "b1"
        Me.b1.TabIndex = 5
        Me.b1.Text = "解方程"
        '
        'b2
        '
        Me.b2.Location = New System.Drawing.Point(184, 176)
        Me.b2.Name = "b2"
        Me.b2.TabIndex = 6
        Me.b2.Text = "退出"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.b2, Me.b1, Me.a3, Me.a2, Me.a1, Me.a4, Me.a5})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents a5 As System.Windows.Forms.TextBox
    Friend WithEvents a4 As System.Windows.Forms.TextBox
    Friend WithEvents a1 As System.Windows.Forms.TextBox
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents a2 As System.Windows.Forms.TextBox
    Friend WithEvents a3 As System.Windows.Forms.TextBox
    Friend WithEvents b1 As System.Windows.Forms.Button

End Class
