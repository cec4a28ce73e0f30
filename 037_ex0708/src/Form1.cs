/*
 * Two list boxes trade items by double-click. On load the left box gets twelve names.
 * Double-clicking a selected item adds its text to the other box and removes it from the source.
 * The right box is sorted, so moved items take their sorted place there, while items sent back to
 * the left are appended at its end.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace ex0708
{
	///<summary>
	///Form1 的摘要说明。
	///</summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components;

		private System.Windows.Forms.ListBox _ListBox1;
		private System.Windows.Forms.ListBox _ListBox2;

		public static void Main()
		{
			System.Windows.Forms.Application.Run(new Form1());
		}

		public Form1()
		{
			// Load is hooked before InitializeComponent runs, but Form1_Load fires only later,
			// when the form is first shown, so both boxes exist by then.
			this.Load += new System.EventHandler(this.Form1_Load);
			//
			// Windows 窗体设计器支持所必需的
			//
			InitializeComponent();
		}

		/// <summary>
		/// The setter moves the DoubleClick subscription from the old box to the new one, so a
		/// replaced box stops calling the handler. InitializeComponent relies on this assignment to
		/// wire the events.
		/// </summary>
		internal virtual System.Windows.Forms.ListBox ListBox1
		{
			get { return _ListBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ListBox1 != null)
				{
					_ListBox1.DoubleClick -= new System.EventHandler(this.ListBox1_DoubleClick);
				}
				_ListBox1 = value;
				if (_ListBox1 != null)
				{
					_ListBox1.DoubleClick += new System.EventHandler(this.ListBox1_DoubleClick);
				}
			}
		}

		internal virtual System.Windows.Forms.ListBox ListBox2
		{
			get { return _ListBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_ListBox2 != null)
				{
					_ListBox2.DoubleClick -= new System.EventHandler(this.ListBox2_DoubleClick);
				}
				_ListBox2 = value;
				if (_ListBox2 != null)
				{
					_ListBox2.DoubleClick += new System.EventHandler(this.ListBox2_DoubleClick);
				}
			}
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if (disposing)
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		/// <summary>
		/// 设计器支持所需的方法 - 不要使用代码编辑器 
		/// 修改此方法的内容。
		/// </summary>
		private void InitializeComponent()
		{
			this.ListBox1 = new System.Windows.Forms.ListBox();
			this.ListBox2 = new System.Windows.Forms.ListBox();
			this.SuspendLayout();
			this.ListBox1.ItemHeight = 12;
			this.ListBox1.Location = new System.Drawing.Point(16, 8);
			this.ListBox1.Name = "ListBox1";
			this.ListBox1.Size = new System.Drawing.Size(120, 88);
			this.ListBox1.TabIndex = 0;
			this.ListBox2.ItemHeight = 12;
			this.ListBox2.Location = new System.Drawing.Point(160, 8);
			this.ListBox2.Name = "ListBox2";
			this.ListBox2.Size = new System.Drawing.Size(120, 88);
			this.ListBox2.Sorted = true;
			this.ListBox2.TabIndex = 1;
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 125);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.ListBox2,
																		  this.ListBox1});
			this.Name = "Form1";
			this.Text = "Form1";
			this.ResumeLayout(false);

		}
		#endregion

		private void Form1_Load(object sender, System.EventArgs e)
		{
			ListBox1.Items.Add("IBM");
			ListBox1.Items.Add("Compaq");
			ListBox1.Items.Add("HP");
			ListBox1.Items.Add("FUJI");
			ListBox1.Items.Add("Digital");
			ListBox1.Items.Add("长城");
			ListBox1.Items.Add("联想");
			ListBox1.Items.Add("Canon");
			ListBox1.Items.Add("四通");
			ListBox1.Items.Add("Acer");
			ListBox1.Items.Add("Nec");
			ListBox1.Items.Add("NCR");
		}

		/// <summary>
		/// Returns early when no item is selected. The text is read while the item is still
		/// selected, because ListBox.Text reflects the current selection.
		/// </summary>
		private void ListBox1_DoubleClick(object sender, System.EventArgs e)
		{
			if (this.ListBox1.SelectedItem == null)
			{
				return;
			}
			this.ListBox2.Items.Add(ListBox1.Text);
			this.ListBox1.Items.Remove(this.ListBox1.SelectedItem);
		}

		/// <summary>
		/// Mirrors ListBox1_DoubleClick. ListBox1 is unsorted, so a returned name goes to the end
		/// rather than its first position.
		/// </summary>
		private void ListBox2_DoubleClick(object sender, System.EventArgs e)
		{
			if (this.ListBox2.SelectedItem == null)
			{
				return;
			}
			this.ListBox1.Items.Add(ListBox2.Text);
			this.ListBox2.Items.Remove(this.ListBox2.SelectedItem);
		}
	}
}
