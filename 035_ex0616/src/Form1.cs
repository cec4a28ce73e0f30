/*
 * A window whose button runs a recursive binary search for 21 in a fixed sorted array and shows
 * the found index, or -1, in the text box. Bounds, key and result are boxed objects converted to
 * int for each comparison.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace ex0616
{
    public class Form1 : Form
    {
        TextBox TextBox1;
        Button Button1;
        private System.ComponentModel.IContainer components;

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public void birsearch (ref object[] a, object low, object high, object key, ref object index)
        {
            int mid;
            // Trace for key 21: low 0, high 10 gives mid 5 (56), so high becomes 4; mid 2 (19)
            // sets low 3; mid 3 holds 21, so index is 3.
            mid = (Convert.ToInt32 (low) + Convert.ToInt32 (high)) / 2;
            if (Convert.ToInt32 (a[mid]) == Convert.ToInt32 (key))
                index = mid;
            else if (Convert.ToInt32 (low) > Convert.ToInt32 (high))
                index = -1;
            else
            {
                if (Convert.ToInt32 (key) < Convert.ToInt32 (a[mid]))
                    high = mid - 1;
                else
                    low = mid + 1;
                // index is passed by ref, so the deepest call's result reaches the first caller.
                birsearch (ref a, low, high, key, ref index);
            }
            // Runs at every recursion level; the outermost call writes last.
            TextBox1.Text = Convert.ToString (index);
        }

        public Form1()
        {
            this.Load += new EventHandler(Form1_Load);
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                    components.Dispose();
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.Button1 = new Button();
            this.TextBox1 = new TextBox();
            this.SuspendLayout();
            //
            // Button1
            //
            this.Button1.Location = new Point(8, 8);
            this.Button1.Name = "Button1";
            this.Button1.TabIndex = 0;
            this.Button1.Text = "Button1";
            this.Button1.Click += new EventHandler(this.Button1_Click);
            //
            // TextBox1
            //
            this.TextBox1.Location = new Point(96, 8);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new Size(184, 21);
            this.TextBox1.TabIndex = 1;
            this.TextBox1.Text = "";
            //
            // Form1
            //
            this.AutoScaleBaseSize = new Size(6, 14);
            this.ClientSize = new Size(292, 273);
            this.Controls.Add(this.TextBox1);
            this.Controls.Add(this.Button1);
            this.Name = "Form1";
            this.Text = "Form1";
            this.ResumeLayout(false);
        }

        private void Button1_Click(object sender, System.EventArgs e)
        {
            object[] a;
            object index = new int();
            a = new object[]{5,13,19,21,37,56,64,75,80,88,92};
            // Bounds 0 and 10 span all eleven elements.
            birsearch(ref a,0,10,21,ref index);
            TextBox1.Text = Convert.ToString(index);
        }

        private void Form1_Load(object sender, System.EventArgs e)
        {
        }
    }
}
