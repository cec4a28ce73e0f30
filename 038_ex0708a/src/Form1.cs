/*
 * Shows a window with one checked list box, filled with twelve fixed brand names when the form
 * loads. Main runs the form. The constructor first builds and places the control through
 * InitializeComponent, then hooks Form1_Load to the Load event.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

namespace ex0708a
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private System.ComponentModel.Container components = null;
		private System.Windows.Forms.CheckedListBox _CheckedListBox1;

		/// <summary>
		/// Items are appended in this order and start unchecked. The list box already exists
		/// because the constructor created it before subscribing this handler.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			CheckedListBox1.Items.Add("IBM");
			CheckedListBox1.Items.Add("Compaq");
			CheckedListBox1.Items.Add("HP");
			CheckedListBox1.Items.Add("FUJI");
			CheckedListBox1.Items.Add("Digital");
			CheckedListBox1.Items.Add("长城");
			CheckedListBox1.Items.Add("联想");
			CheckedListBox1.Items.Add("Canon");
			CheckedListBox1.Items.Add("四通");
			CheckedListBox1.Items.Add("Acer");
			CheckedListBox1.Items.Add("Nec");
			CheckedListBox1.Items.Add("NCR");		
		}
      #region Windows Form Designer generated code

	  public static void Main()
	  {
         Application.Run(new Form1());
      }
      public Form1()
      {
         //
         // Required for Windows Form Designer support
         //
         InitializeComponent();
		 // Subscribed after InitializeComponent, so the handler never sees a null list box.
		 Load+=new System.EventHandler(Form1_Load);
      }

      /// <summary>
      /// Clean up any resources being used.
      /// </summary>
      protected override void Dispose( bool disposing )
      {
         if( disposing )
         {
            // This class never assigns components, so it stays null and is skipped here.
            if(components != null)
            {
               components.Dispose();
            }
         }
         base.Dispose( disposing );
      }

      private void InitializeComponent()
      {
			this.CheckedListBox1 = new System.Windows.Forms.CheckedListBox();
			this.SuspendLayout();
			// 
			// CheckedListBox1
			// 
			this.CheckedListBox1.Location = new System.Drawing.Point(32, 8);
			this.CheckedListBox1.Name = "CheckedListBox1";
			this.CheckedListBox1.Size = new System.Drawing.Size(160, 148);
			this.CheckedListBox1.TabIndex = 0;
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(224, 165);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.CheckedListBox1});
			this.Name = "Form1";
			this.Text = "Form1";
			this.ResumeLayout(false);

      }
		#endregion
    /// <summary>
    /// InitializeComponent and Form1_Load reach the control through this property rather than the
    /// backing field.
    /// </summary>
    internal virtual System.Windows.Forms.CheckedListBox CheckedListBox1
    {
      get
      {
        return _CheckedListBox1;
      }
      // The setter is marked Synchronized, so assignments lock on the form instance.
      [MethodImpl(MethodImplOptions.Synchronized)] 
      set
      {
        _CheckedListBox1 = value;
        }
    }
  }
}
