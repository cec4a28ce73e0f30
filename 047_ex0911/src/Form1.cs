/*
 * A window that stores ID-and-name records in a binary file through the Visual Basic file
 * functions and lists them back in a text box. Load replaces the designer captions, Button1
 * prompts for records in a loop and writes each one, Button2 reads records until end of file and
 * joins them into lines, and Button3 closes the form. Both file handlers reuse the MyRecord field
 * as their buffer and the same file number 1, and each closes that number in a finally block so
 * the other can open it again.
 */
using System;
using System.Windows.Forms;

namespace ex0911
{
    public class Form1 : Form
    {
        private System.ComponentModel.IContainer components;

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public Form1()
        {
            // Load fires only when the form is first shown, after InitializeComponent, so its
            // captions replace the designer's.
            this.Load += Form1_Load;
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            // Contained components are released only on explicit disposal; the finalizer path goes
            // straight to the base class.
            if (disposing)
                if (components != null)
                    components.Dispose();
            base.Dispose(disposing);
        }

        private Button _Button2;

        internal virtual Button Button2
        {
            get
            {
                return _Button2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // The old button is unhooked before the new one is stored, so reassigning never
                // leaves the handler on two buttons or attached twice.
                if (_Button2 != null)
                    _Button2.Click -= Button2_Click;
                _Button2 = value;
                if (_Button2 != null)
                    _Button2.Click += Button2_Click;
            }
        }

        private Button _Button3;

        internal virtual Button Button3
        {
            get
            {
                return _Button3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_Button3 != null)
                    _Button3.Click -= Button3_Click;
                _Button3 = value;
                if (_Button3 != null)
                    _Button3.Click += Button3_Click;
            }
        }
        /// <summary>
        /// One record buffer shared by the write and read handlers; every prompt or FileGet
        /// overwrites it.
        /// </summary>
        private person MyRecord;
        /// <summary>
        /// FilePut writes the fields in order, ID then Name; a string inside a structure gets a
        /// length prefix, so records can be read back one after another.
        /// </summary>
        public struct person
        {
            public int ID;
            public string Name;
        }


        private Button _Button1;

        internal virtual Button Button1
        {
            get
            {
                return _Button1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                if (_Button1 != null)
                    _Button1.Click -= Button1_Click;
                _Button1 = value;
                if (_Button1 != null)
                    _Button1.Click += Button1_Click;
            }
        }

        private TextBox _TextBox1;

        internal virtual TextBox TextBox1
        {
            get
            {
                return _TextBox1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Unlike the buttons, no events are wired here.
                _TextBox1 = value;
            }
        }

        /// <summary>
        /// Buttons sit in a column at x = 200, 40 apart (24, 64, 104), with the text box to their
        /// left.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            Button1 = new Button();
            Button2 = new Button();
            Button3 = new Button();
            TextBox1 = new TextBox();
            SuspendLayout();
            // 
            // Button1
            // 
            Button1.Location = new System.Drawing.Point(200, 24);
            Button1.Name = "Button1";
            Button1.TabIndex = 0;
            Button1.Text = "Button1";
            // 
            // Button2
            // 
            Button2.Location = new System.Drawing.Point(200, 64);
            Button2.Name = "Button2";
            Button2.TabIndex = 1;
            Button2.Text = "Button2";
            // 
            // Button3
            // 
            Button3.Location = new System.Drawing.Point(200, 104);
            Button3.Name = "Button3";
            Button3.TabIndex = 2;
            Button3.Text = "Button3";
            // 
            // TextBox1
            // 
            TextBox1.Location = new System.Drawing.Point(16, 16);
            TextBox1.Multiline = true;
            TextBox1.Name = "TextBox1";
            TextBox1.ScrollBars = ScrollBars.Vertical;
            TextBox1.Size = new System.Drawing.Size(168, 120);
            TextBox1.TabIndex = 3;
            TextBox1.Text = "TextBox1";
            // 
            // Form1
            // 
            AutoScaleBaseSize = new System.Drawing.Size(6, 14);
            ClientSize = new System.Drawing.Size(292, 149);
            Controls.Add(TextBox1);
            Controls.Add(Button3);
            Controls.Add(Button2);
            Controls.Add(Button1);
            Name = "Form1";
            Text = "Form1";
            ResumeLayout(false);
        }

        private void Form1_Load(object sender, System.EventArgs e)
        {
            this.Text = "二进制文件存取";
            Button1.Text = "写入数据";
            Button2.Text = "读取数据";
            Button3.Text = "退出程序";
            TextBox1.Text = "";
        }

        private void Button1_Click(object sender, System.EventArgs e)
        {
            // Binary mode writes over the file from its start and keeps what lies past the last
            // record written, so the old file is deleted first.
            System.IO.File.Delete("d:\\bfile.txt");
            // Number 1 must not already be open, which the finally block in both handlers ensures.
            Microsoft.VisualBasic.FileSystem.FileOpen(1, "d:\\bfile.txt", Microsoft.VisualBasic.OpenMode.Binary);
            string InputString;
            bool trueY;
            try
            {
                do
                {
                    // Empty (cancelled) or non-numeric text throws here and ends the loop; records
                    // already written stay.
                    MyRecord.ID = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.Interaction.InputBox("请输入编号"));
                    MyRecord.Name = Microsoft.VisualBasic.Interaction.InputBox("请输入姓名");
                    // With no record number, each record follows the previous one.
                    Microsoft.VisualBasic.FileSystem.FilePut(1, MyRecord);
                    InputString = Microsoft.VisualBasic.Interaction.InputBox("继续输入吗？（Y/N）");
                    // Only the first character counts, upper-cased: "y" or "yes" continues, "n"
                    // stops.
                    trueY = Microsoft.VisualBasic.CompilerServices.StringType.StrCmp(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Strings.UCase(Microsoft.VisualBasic.CompilerServices.Conversions.ToChar(InputString))), "Y", false) == 0;
                }
                while (trueY);
            }
            finally
            {
                // A cancelled or non-numeric entry throws; file 1 is closed all the same.
                Microsoft.VisualBasic.FileSystem.FileClose(1);
            }
        }

        private void Button2_Click(object sender, System.EventArgs e)
        {
            // Starts as null, so an empty file leaves the text box empty.
            string OutputString = null;
            const string NewString = "\r\n";
            // Binary mode creates a missing file, so reading before any write just shows nothing.
            Microsoft.VisualBasic.FileSystem.FileOpen(1, "d:\\bfile.txt", Microsoft.VisualBasic.OpenMode.Binary);
            try
            {
                while (!Microsoft.VisualBasic.FileSystem.EOF(1))
                {
                    // The current struct is boxed so FileGet reads into a person layout; the
                    // result is then unboxed.
                    ValueType record = MyRecord;
                    Microsoft.VisualBasic.FileSystem.FileGet(1, ref record);
                    MyRecord = record == null ? new person() : (person)record;
                    // A record with ID 7 and name "Ann" adds the line "7 Ann".
                    OutputString = OutputString + MyRecord.ID + " " + MyRecord.Name + NewString;
                }

                TextBox1.Text = OutputString;
            }
            finally
            {
                Microsoft.VisualBasic.FileSystem.FileClose(1);
            }
        }

        private void Button3_Click(object sender, System.EventArgs e)
        {
            // Closing the main form ends Application.Run and so the program.
            Close();
        }
    }
}
