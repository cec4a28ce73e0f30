/*
 * Shifts letters by five places within their own case (a Caesar shift): one button encrypts the
 * first text box into the second, another decrypts the second into the third, and a third clears
 * all three. The button properties attach their Click handlers whenever a button is assigned, so
 * the assignments in InitializeComponent are what connect the handlers. Decryption reads whatever
 * the second box holds, including text typed there by hand. Characters that are not ASCII letters
 * pass through unchanged.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace ex0614;

public class Form1 : Form
{
    private IContainer components;

    [AccessedThroughProperty("Button2")]
    private Button _Button2;

    [AccessedThroughProperty("Button1")]
    private Button _Button1;

    [AccessedThroughProperty("TextBox2")]
    private TextBox _TextBox2;

    [AccessedThroughProperty("TextBox1")]
    private TextBox _TextBox1;

    [AccessedThroughProperty("TextBox3")]
    private TextBox _TextBox3;

    [AccessedThroughProperty("Button3")]
    private Button _Button3;

    [AccessedThroughProperty("Label1")]
    private Label _Label1;

    internal virtual Button Button1
    {
        get
        {
            return _Button1;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            // The old button's handler is removed before the new one is attached, so reassigning
            // the property never leaves a button firing twice.
            if (_Button1 != null)
                _Button1.Click -= Button1_Click;
            _Button1 = value;
            if (_Button1 != null)
                _Button1.Click += Button1_Click;
        }
    }

    internal virtual TextBox TextBox2
    {
        get
        {
            return _TextBox2;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _TextBox2 = value;
        }
    }

    /// <summary>
    /// Windows Forms needs the entry thread to be single-threaded apartment.
    /// </summary>
    [STAThread]
    public static void Main()
    {
        Application.Run(new Form1());
    }

    internal virtual TextBox TextBox1
    {
        get
        {
            return _TextBox1;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _TextBox1 = value;
        }
    }

    internal virtual Label Label1
    {
        get
        {
            return _Label1;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label1 = value;
        }
    }

    internal virtual Button Button3
    {
        get
        {
            return _Button3;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Button3 != null)
                _Button3.Click -= Button3_Click;
            _Button3 = value;
            if (_Button3 != null)
                _Button3.Click += Button3_Click;
        }
    }

    internal virtual TextBox TextBox3
    {
        get
        {
            return _TextBox3;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _TextBox3 = value;
        }
    }

    internal virtual Button Button2
    {
        get
        {
            return _Button2;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Button2 != null)
                _Button2.Click -= Button2_Click;
            _Button2 = value;
            if (_Button2 != null)
                _Button2.Click += Button2_Click;
        }
    }

    public Form1()
    {
        // The Load handler is subscribed before InitializeComponent runs, so it is in place before
        // the form is shown.
        base.Load += Form1_Load;
        InitializeComponent();
    }

    protected override void Dispose(bool disposing)
    {
        // The null-conditional call covers the case where no component container was ever created.
        if (disposing)
            components?.Dispose();
        base.Dispose(disposing);
    }

    [DebuggerStepThrough]
    private void InitializeComponent()
    {
        Label1 = new System.Windows.Forms.Label();
        Button1 = new System.Windows.Forms.Button();
        Button2 = new System.Windows.Forms.Button();
        Button3 = new System.Windows.Forms.Button();
        TextBox1 = new System.Windows.Forms.TextBox();
        TextBox2 = new System.Windows.Forms.TextBox();
        TextBox3 = new System.Windows.Forms.TextBox();
        SuspendLayout();
        Label1.Location = new System.Drawing.Point(0, 8);
        Label1.Name = "Label1";
        Label1.TabIndex = 0;
        Label1.Text = "输入字符串";
        Button1.Font = new System.Drawing.Font("宋体", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        Button1.Location = new System.Drawing.Point(8, 32);
        Button1.Name = "Button1";
        Button1.Size = new System.Drawing.Size(48, 23);
        Button1.TabIndex = 1;
        Button1.Text = "加密";
        Button2.Font = new System.Drawing.Font("宋体", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        Button2.Location = new System.Drawing.Point(8, 64);
        Button2.Name = "Button2";
        Button2.Size = new System.Drawing.Size(48, 23);
        Button2.TabIndex = 2;
        Button2.Text = "解密";
        Button3.Font = new System.Drawing.Font("宋体", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        Button3.Location = new System.Drawing.Point(8, 96);
        Button3.Name = "Button3";
        Button3.Size = new System.Drawing.Size(48, 23);
        Button3.TabIndex = 3;
        Button3.Text = "清屏";
        TextBox1.Font = new System.Drawing.Font("宋体", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        TextBox1.Location = new System.Drawing.Point(72, 8);
        TextBox1.Name = "TextBox1";
        TextBox1.Size = new System.Drawing.Size(208, 23);
        TextBox1.TabIndex = 4;
        TextBox1.Text = "";
        TextBox2.Font = new System.Drawing.Font("宋体", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        TextBox2.Location = new System.Drawing.Point(72, 40);
        TextBox2.Name = "TextBox2";
        TextBox2.Size = new System.Drawing.Size(208, 23);
        TextBox2.TabIndex = 5;
        TextBox2.Text = "";
        TextBox3.Font = new System.Drawing.Font("宋体", 10.5f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 134);
        TextBox3.Location = new System.Drawing.Point(72, 72);
        TextBox3.Name = "TextBox3";
        TextBox3.Size = new System.Drawing.Size(208, 23);
        TextBox3.TabIndex = 6;
        TextBox3.Text = "";
        AutoScaleBaseSize = new System.Drawing.Size(6, 14);
        ClientSize = new System.Drawing.Size(292, 273);
        Controls.AddRange(new System.Windows.Forms.Control[7] { TextBox3, TextBox2, TextBox1, Button3, Button2, Button1, Label1 });
        Name = "Form1";
        Text = "Form1";
        ResumeLayout(false);
    }

    private void Form1_Load(object sender, EventArgs e)
    {
    }

    /// <summary>
    /// Clears the input and both output boxes.
    /// </summary>
    private void Button3_Click(object sender, EventArgs e)
    {
        TextBox1.Text = "";
        TextBox2.Text = "";
        TextBox3.Text = "";
    }

    private void Button1_Click(object sender, EventArgs e)
    {
        string strPut = TextBox1.Text;
        // The length comes from the right-trimmed text, so trailing spaces are dropped while
        // leading ones are kept. For example, "ab  " encrypts to "fg".
        int length = Strings.Len(Strings.RTrim(strPut));
        string str = "";
        for (int i = 1; i <= length; i++)
        {
            // Mid is 1-based, which is why the loop runs from 1 to length.
            string chrPut = Strings.Mid(strPut, i, 1);
            // TextCompare false gives a binary comparison, so only the characters A through Z fall
            // in this range.
            if (Operators.CompareString(chrPut, "A", TextCompare: false) >= 0 && Operators.CompareString(chrPut, "Z", TextCompare: false) <= 0)
            {
                int shifted = checked(Strings.Asc(chrPut) + 5);
                // The shift wraps past Z. For example, 'X' (88) + 5 = 93, which is above 90, so 93
                // - 26 = 67 gives 'C'.
                if (shifted > Strings.Asc("Z"))
                    shifted = checked(shifted - 26);
                str += Strings.Chr(shifted);
            }
            else if (Operators.CompareString(chrPut, "a", TextCompare: false) >= 0 && Operators.CompareString(chrPut, "z", TextCompare: false) <= 0)
            {
                int shifted = checked(Strings.Asc(chrPut) + 5);
                // 122 is 'z'. For example, 'y' (121) + 5 = 126, which wraps to 100, giving 'd'.
                if (shifted > 122)
                    shifted = checked(shifted - 26);
                str += Strings.Chr(shifted);
            }
            else
            {
                str += chrPut;
            }
        }
        TextBox2.Text = str;
    }

    // Decrypts TextBox2 into TextBox3: each letter shifts back five places within its case.
    private void Button2_Click(object sender, EventArgs e)
    {
        string str = "";
        // Unlike encryption, every character is visited, so trailing spaces are kept.
        foreach (char chrPut in TextBox2.Text)
        {
            // Adding 21 is the same as subtracting 5 modulo 26, and it keeps the operand
            // non-negative. For example, 'C' gives (2 + 21) % 26 = 23, which is 'X'.
            if (chrPut >= 'A' && chrPut <= 'Z')
                str += (char)((chrPut - 'A' + 21) % 26 + 'A');
            else if (chrPut >= 'a' && chrPut <= 'z')
                str += (char)((chrPut - 'a' + 21) % 26 + 'a');
            else
                str += chrPut;
        }
        TextBox3.Text = str;
    }
}
