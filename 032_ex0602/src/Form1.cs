using System;
using System.Drawing;
using System.Diagnostics;
using System.Windows.Forms;

namespace ex0602
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		public static void Main()
		{
			Application.Run(new Form1());
		}

		public void DelayLoop(int DelayTime)
		{
			int ThisTime;
			// Timer counts seconds since midnight and never reaches 86400, so a target at or past 86400
			// lies in the next day.
			ThisTime = (int) Microsoft.VisualBasic.DateAndTime.Timer + DelayTime;
			if (ThisTime >= 24 * 3600)
			{
				// For example, 86398 + 5 = 86403 becomes 3 seconds after midnight, and 86400 becomes 0.
				ThisTime = ThisTime - 24 * 3600;
				// Spins until midnight resets Timer to a value at or below the wrapped target.
				// Without this, the next loop would end at once.
				while ((int) Microsoft.VisualBasic.DateAndTime.Timer > ThisTime)
				{
				}
			}

			while ((int) Microsoft.VisualBasic.DateAndTime.Timer < ThisTime)
			{
			}
		}

		public Form1()
		{

			Load += new System.EventHandler(Form1_Load);

			InitializeComponent();
		}

		//Form overrides dispose to clean up the component list.
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if ((components != null))
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		// Required by the Windows Form Designer
		private System.ComponentModel.IContainer components = null;

		// It can be modified using the Windows Form Designer.  
		// Do not modify it using the code editor.

		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Name = "Form1";
			this.Text = "Form1";


		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			Debug.WriteLine("现在输出第一行");
			Debug.WriteLine("等待5秒钟……");
			// The busy waits run on the UI thread, so the form stays unresponsive until they
			// finish.
			DelayLoop(5);
			Debug.WriteLine("");
			Debug.WriteLine("输出第二行");
			Debug.WriteLine("等待10秒钟……");
			DelayLoop(10);
			Debug.WriteLine("");
			Debug.WriteLine("输出第三行");
		}
	}
}
