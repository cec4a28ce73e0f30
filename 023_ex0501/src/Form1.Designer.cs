using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ex0501
{
	public partial class Form1 : Form
	{
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}

		#region Initialize Component

		IContainer components;
		
		
		protected override void Dispose(bool disposing)
		{
			if (disposing)
				if (components != null)
					components.Dispose();
			
			base.Dispose(disposing);
		}
		
		[System.Diagnostics.DebuggerStepThrough]
		void InitializeComponent()
		{
			this.AutoScaleBaseSize = new global::System.Drawing.Size(6, 14);
			this.ClientSize = new global::System.Drawing.Size(292, 273);
			this.Name = "Form1";
			this.Text = "Form1";
		}
		
		#endregion
	}
}
