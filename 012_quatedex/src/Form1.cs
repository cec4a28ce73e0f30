/*
 * Asks for an integer when the form loads, tests it for primality by trial division up to its
 * square root, and reports the verdict in a message box.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace quatedex 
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
    		this.Load += new System.EventHandler(this.Form1_Load);
			InitializeComponent();
    	}

	    protected override void Dispose( bool disposing ) 
		{
			if( disposing )
		    if (components != null) 
			    components.Dispose();
			    // Runs whether or not disposing is true; the nested ifs guard only
			    // components.Dispose.
			    base.Dispose( disposing );
    	}

		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent() 
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Name = "Form1";
			this.Text = "Form1";
    	}
		private void Form1_Load(object sender, System.EventArgs e)
		{
			int n,max,i;
			n =Microsoft.VisualBasic.CompilerServices.IntegerType.FromString(Microsoft.VisualBasic.Interaction.InputBox("请输入一个正整数(n>=3)","","",-1,-1));
			// Floor of the square root, since any composite n has a divisor no larger than this.
			max = Convert.ToInt32(Math.Round(Microsoft.VisualBasic.Conversion.Int(Math.Sqrt(n))));
			i=2;
			int flag=0;
			// Stops at the first divisor. For n=15, max=3: 2 fails, 3 divides, so flag becomes 1.
			// For n below 4, max is 1 and the loop never runs.
			while(i<=max&flag==0)
			if(n%i==0)
			flag=1;
			else i++;
			if(flag==0)
			Microsoft.VisualBasic.Interaction.MsgBox(Microsoft.VisualBasic.Conversion.Str(n)+"是一个素数",0,"");
			else
			Microsoft.VisualBasic.Interaction.MsgBox(Microsoft.VisualBasic.Conversion.Str(n)+"不是一个素数",0,"");
		}
  	}
}
