using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace ex0606
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;

		public Form1()
		{
			Load += new EventHandler(Form1_Load);
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Name = "Form1";
			this.Text = "Form1";
		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}

		public void tryout(ref int x, ref int y)
		{
			// checked throws OverflowException rather than wrapping when x exceeds int.MaxValue -
			// 100.
			x = checked(x + 100);
			// Also throws on overflow.
			y = checked(y * 6);
			// Str leaves a leading space for the sign, giving "x= 110y= 120".
			Microsoft.VisualBasic.Interaction.MsgBox(("x=" + Microsoft.VisualBasic.Conversion.Str(x) + "y=" + Microsoft.VisualBasic.Conversion.Str(y)), Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
		}
		private void Form1_Load(object sender, EventArgs e)
		{
			int a;
			int b;
			a = 10;
			b = 20;
			// Passing by ref lets tryout overwrite a and b, so the next box shows 110 and 120, not
			// 10 and 20.
			tryout(ref a, ref b);
			Microsoft.VisualBasic.Interaction.MsgBox(("a=" + Microsoft.VisualBasic.Conversion.Str(a) + "b=" + Microsoft.VisualBasic.Conversion.Str(b)), Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
		}
	}
}
