/*
 * Shows an empty Windows Forms window whose Load handler fills a Visual Basic Collection with ten
 * keyed strings, inserts two more by position, and writes three items to the debug output. The
 * constructor hooks Load before designer setup, so the collection work runs once, just before the
 * form first appears.
 */
namespace ex0514d
{
    using System;
    using System.Drawing;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Diagnostics;
    using Microsoft.VisualBasic;

    /// <summary>
    /// Summary description for Form1.
    /// </summary>
    public class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        [STAThread]
        public static void Main() 
        {
            // Blocks until the form is closed.
            Application.Run(new Form1());
        }

        public Form1()
        {
            //
            // Required for Windows Form Designer support
            //
            this.Load += new System.EventHandler(this.Form1_Load);
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if(components != null) components.Dispose();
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

        private void Form1_Load(object sender, System.EventArgs e)
        {
            Microsoft.VisualBasic.Collection myCollection = new Microsoft.VisualBasic.Collection();
            System.Int16 index;
            // Collection positions start at 1, so keys key#1 to key#10 sit at positions 1 to 10.
            for( index = 1; index <= 10; index++ )
                myCollection.Add( "name" + System.Convert.ToString( index ), 
                    "key#" + System.Convert.ToString( index ), null, null );
            //插入一项
            myCollection.Add("This is a new one inserted", null, 8, null);
            // After 4 puts this string at position 5 and shifts name5 onward, so the string added
            // before position 8 moves to position 9.
            myCollection.Add("这是新插入的一行", null, null, 4);
            System.Diagnostics.Debug.Write("");
            // With that order, o1 is the second inserted string, o2 is name7 and o3 is the first
            // inserted string.
            object o1 =  myCollection[5];
            object o2 = myCollection[8];
            object o3 = myCollection[9];
            // Debug output appears only in builds that define DEBUG.
            System.Diagnostics.Debug.WriteLine(o1);
            System.Diagnostics.Debug.WriteLine(o2);
            System.Diagnostics.Debug.WriteLine(o3);
        }
    }
}
