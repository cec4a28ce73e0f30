/*
 * Shows a window that, when its background is clicked, approximates the integral of x³ + 2x + 5
 * from 1 to 3 with the trapezoidal rule and writes the result into a text box. The constructor
 * hooks the click handler before InitializeComponent builds the label and text box, and the
 * handler calls trapez, which samples f at evenly spaced points.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
namespace ex0619
{
	public class Form1 : System.Windows.Forms.Form
	{
		[AccessedThroughProperty("TextBox1")]
		private System.Windows.Forms.TextBox _TextBox1;
		
		internal virtual System.Windows.Forms.TextBox TextBox1
		{
			[System.Diagnostics.DebuggerStepThrough()]get
			{
				return this._TextBox1;
			}
			[System.Diagnostics.DebuggerStepThrough()]
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox1 = value;
			}
		}
		

            [AccessedThroughProperty("Label1")]
            private System.Windows.Forms.Label _Label1;
            internal virtual System.Windows.Forms.Label Label1 {
                [System.Diagnostics.DebuggerStepThrough()]
                get
                {
                    return this._Label1;
                }
                [System.Diagnostics.DebuggerStepThrough()]
                [MethodImpl(MethodImplOptions.Synchronized)]
                set
                {
                    this._Label1 = value;
                }
            }
            /// <summary>
            ///  Required designer variable.
            /// </summary>
            private System.ComponentModel.IContainer components = null;

            /// <summary>
            ///  The main entry point for the application.
            /// </summary>
            [STAThread]
            public static void Main()
            {
                Application.Run(new Form1());
            }
        

        /// <summary>
        /// Composite trapezoidal rule: the two endpoints weigh half, the n-1 interior points weigh
        /// one, and the sum is scaled by the step h, so n must be positive. For a=1, b=3, n=30, h
        /// is 1/15 and S starts at (8+38)/2 = 23.
        /// </summary>
        public float trapez(double a, double b, int n)
        {
            double h = (b - a) / n;
            double S = (Convert.ToDouble(f(a)) + Convert.ToDouble(f(b))) / 2;
            double x;

            // Only interior points; j=0 and j=n are the endpoints already counted in S.
            for (int j = 1; j <= n - 1; j++)
            {
                x = a + j * h;
                S = S + Convert.ToDouble(f(x));
            }
            // Narrowing to float keeps only about seven significant digits.
            return (float)(S * h);
        }

        public object f(double x)
        {
            return x * x * x + 2 * x + 5;
        }

        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            this.Click += new System.EventHandler(this.Form1_Click);

            InitializeComponent();
        }

        /// <summary>
        ///  Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null) {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        /// <summary>
        ///  Required method for Designer support - do not modify
        ///  the contents of this method with the code editor.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.SuspendLayout();
            //
            //TextBox1
            //
            this.TextBox1.Location = new System.Drawing.Point(88, 40);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.TabIndex = 0;
            this.TextBox1.Text = "";
            //
            //Label1
            //
            this.Label1.Location = new System.Drawing.Point(32, 8);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(120, 23);
            this.Label1.TabIndex = 1;
            this.Label1.Text = "数值积分的结果为";
            //
            //Form1
            //
            this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
            this.ClientSize = new System.Drawing.Size(292, 273);
            this.Controls.AddRange(new System.Windows.Forms.Control[] {
                    Label1,
                    TextBox1
                });
            this.Name = "Form1";
            this.Text = "Form1";
            this.ResumeLayout(false);

        }

        private void Form1_Click(object sender, System.EventArgs e)
        {
            // The exact value is 38; with 30 intervals the rule gives about 38.009, slightly high
            // because the curve is convex on this range.
            TextBox1.Text = trapez(1, 3, 30).ToString();
        }
    }
}
