/*
 * Runs a password-entry window. Each typed key is buffered and echoed in the label as an asterisk,
 * and the buffer is compared case-insensitively with a fixed password after every key. A match
 * clears the buffer and shows two message boxes, while four keys without a match clear it and show
 * a retry message. Twelve key presses across all attempts end the application.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace ex0713a
{
    public class Form1 : Form
    {
        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        private IContainer components;
        private string str;
        /// <summary>
        /// Total key presses since startup; never reset, so it caps the number of attempts.
        /// </summary>
        private short pressCount;
        /// <summary>
        /// Keys in the current attempt; reset to 0 on a match or after four keys.
        /// </summary>
        private short keyCount;

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public Form1() : base()
        {
            Load += Form1_Load;
            KeyPress += Form1_KeyPress;
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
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

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            Label1 = new Label();
            SuspendLayout();
            // 
            // Label1
            // 
            Label1.Location = new Point(64, 24);
            Label1.Name = "Label1";
            Label1.Size = new Size(168, 23);
            Label1.TabIndex = 0;
            Label1.Text = "Label1";
            // 
            // Form1
            // 
            AutoScaleBaseSize = new Size(6, 14);
            ClientSize = new Size(292, 273);
            Controls.Add(Label1);
            KeyPreview = true;
            Name = "Form1";
            Text = "Form1";
            ResumeLayout(false);
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            this.Text = "输入口令";
            Label1.Text = "";
            Label1.BorderStyle = BorderStyle.Fixed3D;
        }

        private void Form1_KeyPress(object sender, KeyPressEventArgs e)
        {
            checked
            {
                // Counted before the password check, so the twelfth press ends the app, for
                // example after two wrong four-key attempts plus four more keys.
                pressCount += 1;
                if (pressCount == 12)
                {
                    ProjectData.EndApp();
                }

                keyCount += 1;
                str = str + e.KeyChar;
                Label1.Text = Label1.Text + "*";
                // LCase makes the match case-insensitive, so typing "ABCD" also matches on its
                // fourth key.
                if (StringType.StrCmp(Strings.LCase(str), "abcd", false) == 0)
                {
                    Label1.Text = "";
                    str = "";
                    Interaction.MsgBox("口令正确，继续...", MsgBoxStyle.OkOnly, "");
                    keyCount = 0;
                    Interaction.MsgBox("Continue......", MsgBoxStyle.OkOnly, "");
                }
                else
                {
                    // Reached only on a mismatch: after four unmatched keys the attempt is
                    // discarded, so the password must be typed as four fresh keys.
                    if (keyCount == 4)
                    {
                        keyCount = 0;
                        str = "";
                        Label1.Text = "";
                        Interaction.MsgBox("口令不对，请重新输入", MsgBoxStyle.OkOnly, "");
                    }
                }
            }
        }
    }
}
