/*
 * Shows and edits the fixed-length records of a random-access file through the Visual Basic
 * FileSystem functions, all on file number 1. The open button opens the file, works out how many
 * records it holds and shows record 1. The previous and next buttons move the 1-based position and
 * call display, which reads that record into recordvar and the text boxes. The edit button copies
 * the text boxes back into recordvar and writes it over the record at the same position.
 * Navigation and editing rely on the open button having run first.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace ex0910
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Backing fields for the buttons; each property setter below moves the Click handler
        /// whenever its button is replaced.
        /// </summary>
        private Button _Button1;
        private Button _Button2;
        private Button _Button3;
        private Button _Button4;
        private Button _Button5;

        /// <summary>
        /// The record now on screen: display fills it from the file, and Button4_Click overwrites
        /// its fields from the text boxes before writing it back.
        /// </summary>
        private RecordType recordvar;
        /// <summary>
        /// Record length from Strings.Len on the structure, passed as the record length when the
        /// file is opened.
        /// </summary>
        private int recLen;
        /// <summary>
        /// 1-based number of the shown record; it stays 0 until a file is opened, which makes both
        /// navigation handlers do nothing.
        /// </summary>
        private int position;
        private long recordnumber;
        private IContainer components;

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public Form1()
        {
            // Runs before the controls exist; recordvar is still the default structure here, which
            // is enough to measure its declared layout.
            recLen = Strings.Len(recordvar);
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Removing the handler from the old button and adding it to the new one keeps exactly one
        /// Click subscription per button.
        /// </summary>
        internal virtual Button Button1
        {
            get { return _Button1; }
            set
            {
                if (_Button1 != null) _Button1.Click -= Button1_Click;
                _Button1 = value;
                if (_Button1 != null) _Button1.Click += Button1_Click;
            }
        }

        internal virtual Button Button2
        {
            get { return _Button2; }
            set
            {
                if (_Button2 != null) _Button2.Click -= Button2_Click;
                _Button2 = value;
                if (_Button2 != null) _Button2.Click += Button2_Click;
            }
        }

        internal virtual Button Button3
        {
            get { return _Button3; }
            set
            {
                if (_Button3 != null) _Button3.Click -= Button3_Click;
                _Button3 = value;
                if (_Button3 != null) _Button3.Click += Button3_Click;
            }
        }

        internal virtual Button Button4
        {
            get { return _Button4; }
            set
            {
                if (_Button4 != null) _Button4.Click -= Button4_Click;
                _Button4 = value;
                if (_Button4 != null) _Button4.Click += Button4_Click;
            }
        }

        internal virtual Button Button5
        {
            get { return _Button5; }
            set
            {
                if (_Button5 != null) _Button5.Click -= Button5_Click;
                _Button5 = value;
                if (_Button5 != null) _Button5.Click += Button5_Click;
            }
        }

        internal virtual Label Label1 { get; set; }
        internal virtual Label Label2 { get; set; }
        internal virtual Label Label3 { get; set; }
        internal virtual Label Label4 { get; set; }
        internal virtual TextBox TextBox1 { get; set; }
        internal virtual TextBox TextBox2 { get; set; }
        internal virtual TextBox TextBox3 { get; set; }
        internal virtual TextBox TextBox4 { get; set; }

        [System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            Button1 = new Button();
            Button2 = new Button();
            Button3 = new Button();
            Button4 = new Button();
            Button5 = new Button();
            Label1 = new Label();
            Label2 = new Label();
            Label3 = new Label();
            Label4 = new Label();
            TextBox1 = new TextBox();
            TextBox2 = new TextBox();
            TextBox3 = new TextBox();
            TextBox4 = new TextBox();
            SuspendLayout();

            // Button1
            Button1.Location = new Point(48, 104);
            Button1.Name = "Button1";
            Button1.Size = new Size(104, 23);
            Button1.TabIndex = 0;
            Button1.Text = "显示前一个记录";

            // Button2
            Button2.Location = new Point(208, 104);
            Button2.Name = "Button2";
            Button2.Size = new Size(104, 23);
            Button2.TabIndex = 1;
            Button2.Text = "显示下一个记录";

            // Button3
            Button3.Location = new Point(16, 144);
            Button3.Name = "Button3";
            Button3.TabIndex = 2;
            Button3.Text = "打开文件";

            // Button4
            Button4.Location = new Point(144, 144);
            Button4.Name = "Button4";
            Button4.TabIndex = 3;
            Button4.Text = "修改数据";

            // Button5
            Button5.Location = new Point(280, 144);
            Button5.Name = "Button5";
            Button5.TabIndex = 4;
            Button5.Text = "退出程序";

            // Label1
            Label1.Location = new Point(24, 24);
            Label1.Name = "Label1";
            Label1.Size = new Size(64, 23);
            Label1.TabIndex = 5;
            Label1.Text = "姓名";

            // Label2
            Label2.Location = new Point(112, 24);
            Label2.Name = "Label2";
            Label2.Size = new Size(56, 23);
            Label2.TabIndex = 6;
            Label2.Text = "单位";

            // Label3
            Label3.Location = new Point(200, 24);
            Label3.Name = "Label3";
            Label3.Size = new Size(64, 23);
            Label3.TabIndex = 7;
            Label3.Text = "年龄";

            // Label4
            Label4.Location = new Point(296, 24);
            Label4.Name = "Label4";
            Label4.Size = new Size(72, 23);
            Label4.TabIndex = 8;
            Label4.Text = "工资";

            // TextBox1
            TextBox1.Location = new Point(16, 56);
            TextBox1.Name = "TextBox1";
            TextBox1.Size = new Size(72, 21);
            TextBox1.TabIndex = 9;
            TextBox1.Text = "";

            // TextBox2
            TextBox2.Location = new Point(104, 56);
            TextBox2.Name = "TextBox2";
            TextBox2.Size = new Size(72, 21);
            TextBox2.TabIndex = 10;
            TextBox2.Text = "";

            // TextBox3
            TextBox3.Location = new Point(192, 56);
            TextBox3.Name = "TextBox3";
            TextBox3.Size = new Size(80, 21);
            TextBox3.TabIndex = 11;
            TextBox3.Text = "";

            // TextBox4
            TextBox4.Location = new Point(288, 56);
            TextBox4.Name = "TextBox4";
            TextBox4.Size = new Size(80, 21);
            TextBox4.TabIndex = 12;
            TextBox4.Text = "";

            // Form1
            AutoScaleBaseSize = new Size(6, 14);
            ClientSize = new Size(384, 189);
            Controls.Add(TextBox4);
            Controls.Add(TextBox3);
            Controls.Add(TextBox2);
            Controls.Add(TextBox1);
            Controls.Add(Label4);
            Controls.Add(Label3);
            Controls.Add(Label2);
            Controls.Add(Label1);
            Controls.Add(Button5);
            Controls.Add(Button4);
            Controls.Add(Button3);
            Controls.Add(Button2);
            Controls.Add(Button1);
            Name = "Form1";
            Text = "通过界面显示和修改随";
            ResumeLayout(false);
        }

        /// <summary>
        /// FileGet needs a ValueType by reference, so the record is boxed, read at position, then
        /// unboxed; a null result is replaced by an empty record. File number 1 must already be
        /// open.
        /// </summary>
        public void display()
        {
            ValueType record = recordvar;
            FileSystem.FileGet(1, ref record, position);
            recordvar = record != null ? (RecordType)record : new RecordType();
            TextBox1.Text = recordvar.EmName;
            TextBox2.Text = recordvar.Wunit;
            TextBox3.Text = Conversions.ToString(recordvar.Age);
            TextBox4.Text = Conversions.ToString(recordvar.Salary);
        }

        private void Button3_Click(object sender, EventArgs e)
        {
            // File number 1 is shared by every handler, so a file still open from an earlier click
            // is closed before it is opened again. Random mode reads and writes whole records of
            // recLen bytes.
            FileSystem.FileClose(1);
            FileSystem.FileOpen(1, "d:\\temp\\employee.txt", OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Default, recLen);
            // Record count is file length divided by record length, rounded; for example a 90-byte
            // file with 30-byte records gives 3.
            recordnumber = checked((long)Math.Round((double)FileSystem.LOF(1) / Strings.Len(recordvar)));
            position = 1;
            display();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            // Moves back only from record 2 or later; at record 1 it shows a message instead.
            if (position > 1)
            {
                position = checked(position - 1);
                display();
            }
            else if (position == 1)
            {
                Interaction.MsgBox("这是第一个记录", MsgBoxStyle.OkOnly, "");
            }
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            // Moves forward only while records remain; the position > 0 check keeps the message
            // from appearing before any file is opened.
            if (position < recordnumber)
            {
                position = checked(position + 1);
                display();
            }
            else if (position > 0)
            {
                Interaction.MsgBox("这是最后一个记录", MsgBoxStyle.OkOnly, "");
            }
        }

        private void Button4_Click(object sender, EventArgs e)
        {
            recordvar.EmName = TextBox1.Text;
            recordvar.Wunit = TextBox2.Text;
            // ToShort throws on non-numeric text or values outside -32768 to 32767, in which case
            // nothing is written.
            recordvar.Age = Conversions.ToShort(TextBox3.Text);
            recordvar.Salary = Conversions.ToShort(TextBox4.Text);
            // Overwrites the record at the current position rather than appending.
            FileSystem.FilePut(1, recordvar, position);
        }

        private void Button5_Click(object sender, EventArgs e)
        {
            ProjectData.EndApp();
        }

        /// <summary>
        /// The fixed string widths give every record the same size on disk, which the random-access
        /// positions and the record count depend on.
        /// </summary>
        public struct RecordType
        {
            [VBFixedString(10)]
            public string EmName;
            [VBFixedString(16)]
            public string Wunit;
            public short Age;
            public short Salary;
        }
    }
}
