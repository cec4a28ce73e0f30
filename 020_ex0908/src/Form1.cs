/*
 * A window that, on loading, reads a text file line by line into a multiline text box and then
 * writes the box's text to a second file. Load is wired in the constructor, so this runs once,
 * before the form is first shown.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace ex0908
{
	public class Form1 : Form
	{
		internal virtual TextBox TextBox1
		{
			 get
			{
				return _TextBox1;
			}
			[MethodImpl (MethodImplOptions.Synchronized)]
			 set
			{
				_TextBox1 = value;
			}
		}

		private IContainer components;

		[AccessedThroughProperty ("TextBox1")]
		private TextBox _TextBox1;
		 [STAThread ]
		public static void Main()
		{
			Application.Run (new Form1());
		}

		public Form1()
		{
			Load += new EventHandler (Form1_Load);
			InitializeComponent();
		}

		 [DebuggerStepThrough ]
		private void InitializeComponent()
		{
			TextBox1 = new TextBox();
			SuspendLayout();
			TextBox1.BackColor = Color.White;
			TextBox1.Font = new Font ("幼圆", 12F, FontStyle.Regular, GraphicsUnit.Point, ((Byte) (134)));
			TextBox1.Location = new Point (8, 16);
			TextBox1.Multiline = true;
			TextBox1.Name = "TextBox1";
			TextBox1.Size = new Size (272, 136);
			TextBox1.TabIndex = 0;
			TextBox1.Text = "";
			base.AutoScaleBaseSize = new Size (6, 14);
			BackColor = Color.Black;
			ClientSize = new Size (292, 173);
			Controls.Add (TextBox1);
			Name = "Form1";
			Text = "Form1";
			ResumeLayout (false);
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
			base.Dispose (disposing);
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			string str = "";
			FileSystem.FileOpen (1, "d:\\temp\\smtext1.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1);
			while (!FileSystem.EOF (1))
			{
				// LineInput strips line endings, so CRLF is added back to each line; lines a and b
				// give "a\r\nb\r\n".
				str = str + FileSystem.LineInput(1) + "\r\n";
			}
			TextBox1.Text = str;
			// File number 1 must be closed here before it is reused for the output file.
			FileSystem.FileClose(1);
			FileSystem.FileOpen (1, "d:\\temp\\smtext2.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1);
			FileSystem.Print(1, new object[] {TextBox1.Text});
			FileSystem.FileClose(1);
		}
	}
}
