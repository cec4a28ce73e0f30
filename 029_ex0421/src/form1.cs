/*
 * When the form loads, it tries every count of 27 m and 17 m pieces cut from 321 m, keeps the pair
 * leaving the smallest nonnegative remainder, and shows that pair and the remainder in a message
 * box.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace ex0421
{
	public class Form1 : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}
		public Form1()
		{
			Load += new System.EventHandler(Form1_Load);
			InitializeComponent();
		}
		protected override void Dispose(bool disposing)
		{
			if (disposing)
				if (components != null)
					components.Dispose();
			base.Dispose(disposing);
		}
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			Name = "Form1";
			Text = "Form1";
		}
		private void Form1_Load(System.Object sender, System.EventArgs e)
		{
			int m, n, i = 0, j = 0;
			float Tlcl = 321f;
			// Each pair is tried; for example n=1, m=17 leaves 321-27-289 = 5.
			for (n = 1; n <= 11; n++)
			{
				for (m = 1; m <= 18 - n; m++)
				{
					float llcl = 321 - n * 27 - m * 17;
					// Strict less-than keeps the first pair found when remainders tie.
					if (llcl >= 0 & llcl < Tlcl)
					{
						Tlcl = llcl;
						i = m;
						j = n;
					}
				}
			}
			Interaction.MsgBox("17米长的" + Convert.ToString(i) + "段,27米长的" + Convert.ToString(j) + "段,剩余残料为" + Conversion.Str(Tlcl) + "米", MsgBoxStyle.OkOnly, "");
		}
	}
}
