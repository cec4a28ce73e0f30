/*
 * Shows a small Windows Forms window where two buttons open one shared ColorDialog to recolor
 * parts of the window. Main runs the form. The constructor hooks Load and then builds the controls
 * through the wrapper properties, whose setters attach the button Click handlers. Button1 recolors
 * the text box and itself. Button2 recolors the form background and itself.
 */
using System;
using System.Runtime.CompilerServices;

namespace ex0803;

public class Form1 : global::System.Windows.Forms.Form
{
    private global::System.ComponentModel.IContainer components;
    private global::System.Windows.Forms.ColorDialog _ColorDialog1;
    private global::System.Windows.Forms.TextBox _TextBox1;
    private global::System.Windows.Forms.Button _Button1;
    private global::System.Windows.Forms.Button _Button2;

    public static void Main()
    {
        global::System.Windows.Forms.Application.Run(new global::ex0803.Form1());
    }

    public Form1()
    {
        // The Load handler runs only when the form is first shown, after InitializeComponent has
        // made the buttons, so its captions replace the ones set there.
        this.Load += new global::System.EventHandler(this.Form1_Load);
        this.InitializeComponent();
    }

    protected override void Dispose(bool disposing)
    {
        if (disposing && this.components != null)
            this.components.Dispose();
        base.Dispose(disposing);
    }

    internal virtual global::System.Windows.Forms.ColorDialog ColorDialog1
    {
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            this._ColorDialog1 = value;
        }
        get => this._ColorDialog1;
    }

    internal virtual global::System.Windows.Forms.TextBox TextBox1
    {
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            this._TextBox1 = value;
        }
        get => this._TextBox1;
    }

    internal virtual global::System.Windows.Forms.Button Button1
    {
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            // The handler is detached from the old button before the new one is stored, so
            // replacing Button1 moves its Click handler instead of leaving it on both buttons;
            // assigning null just unhooks it.
            if (this._Button1 != null)
                this._Button1.Click -= new global::System.EventHandler(this.Button1_Click);
            this._Button1 = value;
            if (this._Button1 != null)
                this._Button1.Click += new global::System.EventHandler(this.Button1_Click);
        }
        get => this._Button1;
    }

    internal virtual global::System.Windows.Forms.Button Button2
    {
        get => this._Button2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (this._Button2 != null)
                this._Button2.Click -= new global::System.EventHandler(this.Button2_Click);
            this._Button2 = value;
            // Same detach-then-attach sequence as Button1, here for Button2_Click.
            if (this._Button2 != null)
                this._Button2.Click += new global::System.EventHandler(this.Button2_Click);
        }
    }

    /// <summary>
    /// Controls are assigned through the properties, not the backing fields, because the setters
    /// are what wire up both Click handlers.
    /// </summary>
    private void InitializeComponent()
    {
        this.ColorDialog1 = new global::System.Windows.Forms.ColorDialog();
        this.TextBox1 = new global::System.Windows.Forms.TextBox();
        this.Button1 = new global::System.Windows.Forms.Button();
        this.Button2 = new global::System.Windows.Forms.Button();
        this.SuspendLayout();
        this.ColorDialog1.AllowFullOpen = false;
        this.TextBox1.Location = new global::System.Drawing.Point(32, 8);
        this.TextBox1.Multiline = true;
        this.TextBox1.Name = "TextBox1";
        this.TextBox1.Size = new global::System.Drawing.Size(232, 48);
        this.TextBox1.TabIndex = 0;
        this.TextBox1.Text = "TextBox1";
        this.Button1.Location = new global::System.Drawing.Point(48, 72);
        this.Button1.Name = "Button1";
        this.Button1.TabIndex = 1;
        this.Button1.Text = "Button1";
        this.Button2.Location = new global::System.Drawing.Point(168, 72);
        this.Button2.Name = "Button2";
        this.Button2.TabIndex = 2;
        this.Button2.Text = "Button2";
        this.AutoScaleBaseSize = new global::System.Drawing.Size(6, 14);
        this.ClientSize = new global::System.Drawing.Size(292, 273);
        this.Controls.Add(this.Button2);
        this.Controls.Add(this.Button1);
        this.Controls.Add(this.TextBox1);
        this.Name = "Form1";
        this.Text = "Form1";
        this.ResumeLayout(false);
    }

    private void Form1_Load(object sender, EventArgs e)
    {
        this.Text = "颜色对话框";
        this.Button1.Text = "文本框背景";
        this.Button2.Text = "窗体背景";
    }

    private void Button1_Click(object sender, EventArgs e)
    {
        this.ColorDialog1.FullOpen = true;
        // If the dialog is cancelled or closed, nothing is recolored.
        if (this.ColorDialog1.ShowDialog() != global::System.Windows.Forms.DialogResult.OK)
            return;
        this.TextBox1.BackColor = this.ColorDialog1.Color;
        this.Button1.BackColor = this.ColorDialog1.Color;
    }

    private void Button2_Click(object sender, EventArgs e)
    {
        this.ColorDialog1.FullOpen = true;
        if (this.ColorDialog1.ShowDialog() != global::System.Windows.Forms.DialogResult.OK)
            return;
        // The dialog's chosen color goes to the form background and to Button2, so the button
        // matches.
        this.BackColor = this.ColorDialog1.Color;
        this.Button2.BackColor = this.ColorDialog1.Color;
    }
}
