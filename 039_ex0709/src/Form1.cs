/*
 * Shows a small dialog where the user picks a computer's model, CPU, memory and disk from four
 * combo boxes, then displays the choice in a message box. The constructor hooks Load, then
 * InitializeComponent builds and lays out the controls. Each control is assigned through its
 * property, and those setters attach the click and selection handlers. Form1_Load fills the lists
 * when the form first loads. The OK button reads each box's Text, and the cancel button ends the
 * application.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace ex0709
{
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Windows Forms needs the UI thread to be a single-threaded apartment for COM-based
		/// features such as the clipboard and common dialogs.
		/// </summary>
		[System.STAThread]
		public static void Main() 
		{
			Application.Run(new Form1());
		}

		public Form1()
		{
			// Load fires only when Application.Run shows the form, after InitializeComponent has
			// created the combo boxes the handler fills, so this subscription may safely come
			// first.
			Load += new System.EventHandler(Form1_Load);
			InitializeComponent();
		}

		protected override void Dispose(bool disposing)
		{
			// Child components are released only on an explicit Dispose, not during finalization,
			// when managed objects may already be gone.
			if (disposing)
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer
		internal virtual System.Windows.Forms.Label Label1 
		{
			get
			{
				return _Label1;
			}

			// Synchronized locks on the form instance for the whole setter, so concurrent
			// assignments of this property cannot interleave.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label2 
		{
			get
			{
				return _Label2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label3 
		{
			get
			{
				return _Label3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label4 
		{
			get
			{
				return _Label4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}
		private System.Windows.Forms.Label _Label1;
		private System.Windows.Forms.Label _Label2;
		private System.Windows.Forms.Label _Label3;
		private System.Windows.Forms.Label _Label4;

		internal virtual System.Windows.Forms.ComboBox ComboBox1 
		{
			get
			{
				return _ComboBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The handler is detached from the old box before the new one is stored. This
				// keeps a replaced control from still calling into this form, and assigning the
				// same box twice still leaves a single subscription.
				if (_ComboBox1 != null)
				{
					_ComboBox1.SelectedIndexChanged -= new System.EventHandler(ComboBox1_SelectedIndexChanged);
				}

				_ComboBox1 = value;
				if (_ComboBox1 != null)
				{
					_ComboBox1.SelectedIndexChanged += new System.EventHandler(ComboBox1_SelectedIndexChanged);
				}
			}
		}

		internal virtual System.Windows.Forms.ComboBox ComboBox2 
		{
			get
			{
				return _ComboBox2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox2 = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox ComboBox3 
		{
			get
			{
				return _ComboBox3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox3 = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox ComboBox4 
		{
			get
			{
				return _ComboBox4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox4 = value;
			}
		}
		private System.Windows.Forms.ComboBox _ComboBox1;
		private System.Windows.Forms.ComboBox _ComboBox2;
		private System.Windows.Forms.ComboBox _ComboBox3;
		private System.Windows.Forms.ComboBox _ComboBox4;

		internal virtual System.Windows.Forms.Button Button1 
		{
			get
			{
				return _Button1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same detach-then-attach pattern as ComboBox1, here for the Click event.
				if (_Button1 != null)
				{
					_Button1.Click -= new System.EventHandler(Button1_Click);
				}

				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.Click += new System.EventHandler(Button1_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button2 
		{
			get
			{
				return _Button2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button2 != null)
				{
					_Button2.Click -= new System.EventHandler(Button2_Click);
				}

				_Button2 = value;
				if (_Button2 != null)
				{
					_Button2.Click += new System.EventHandler(Button2_Click);
				}
			}
		}
		private System.Windows.Forms.Button _Button1;
		private System.Windows.Forms.Button _Button2;
		private System.ComponentModel.IContainer components;

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			Label1 = new System.Windows.Forms.Label();
			Label2 = new System.Windows.Forms.Label();
			Label3 = new System.Windows.Forms.Label();
			Label4 = new System.Windows.Forms.Label();
			ComboBox1 = new System.Windows.Forms.ComboBox();
			ComboBox2 = new System.Windows.Forms.ComboBox();
			ComboBox3 = new System.Windows.Forms.ComboBox();
			ComboBox4 = new System.Windows.Forms.ComboBox();
			Button1 = new System.Windows.Forms.Button();
			Button2 = new System.Windows.Forms.Button();
			SuspendLayout();
			//Label1
			Label1.Location = new System.Drawing.Point(16, 16);
			Label1.Name = "Label1";
			Label1.Size = new System.Drawing.Size(64, 23);
			Label1.TabIndex = 0;
			Label1.Text = "机型";
			//Label2
			Label2.Location = new System.Drawing.Point(104, 16);
			Label2.Name = "Label2";
			Label2.Size = new System.Drawing.Size(64, 23);
			Label2.TabIndex = 1;
			Label2.Text = "CPU主频";
			//Label3
			Label3.Location = new System.Drawing.Point(192, 16);
			Label3.Name = "Label3";
			Label3.Size = new System.Drawing.Size(72, 23);
			Label3.TabIndex = 2;
			Label3.Text = "内存";
			//Label4
			Label4.Location = new System.Drawing.Point(288, 16);
			Label4.Name = "Label4";
			Label4.Size = new System.Drawing.Size(64, 23);
			Label4.TabIndex = 3;
			Label4.Text = "硬盘";
			//ComboBox1
			ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple;
			ComboBox1.Location = new System.Drawing.Point(8, 56);
			ComboBox1.Name = "ComboBox1";
			ComboBox1.Size = new System.Drawing.Size(80, 88);
			ComboBox1.TabIndex = 4;
			ComboBox1.Text = "ComboBox1";
			//ComboBox2
			ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			ComboBox2.Location = new System.Drawing.Point(96, 56);
			ComboBox2.Name = "ComboBox2";
			ComboBox2.Size = new System.Drawing.Size(80, 20);
			ComboBox2.TabIndex = 5;
			//ComboBox3
			ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			ComboBox3.Location = new System.Drawing.Point(184, 56);
			ComboBox3.Name = "ComboBox3";
			ComboBox3.Size = new System.Drawing.Size(88, 20);
			ComboBox3.TabIndex = 6;
			//ComboBox4
			ComboBox4.Location = new System.Drawing.Point(280, 56);
			ComboBox4.Name = "ComboBox4";
			ComboBox4.Size = new System.Drawing.Size(88, 20);
			ComboBox4.TabIndex = 7;
			ComboBox4.Text = "ComboBox4";
			//Button1
			Button1.Location = new System.Drawing.Point(176, 128);
			Button1.Name = "Button1";
			Button1.TabIndex = 8;
			Button1.Text = "确定";
			//Button2
			Button2.Location = new System.Drawing.Point(280, 128);
			Button2.Name = "Button2";
			Button2.TabIndex = 9;
			Button2.Text = "取消";
			//Form1
			AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			ClientSize = new System.Drawing.Size(368, 165);
			Controls.Add(Button2);
			Controls.Add(Button1);
			Controls.Add(ComboBox4);
			Controls.Add(ComboBox3);
			Controls.Add(ComboBox2);
			Controls.Add(ComboBox1);
			Controls.Add(Label4);
			Controls.Add(Label3);
			Controls.Add(Label2);
			Controls.Add(Label1);
			Name = "Form1";
			Text = "微机主要配置";
			ResumeLayout(false);
		}
		#endregion

		#region 事件处理程序
		/// <summary>
		/// Items are appended, not replaced, so a second Load would duplicate every entry.
		/// ComboBox2 and ComboBox3 are DropDownList, so their Text stays empty until the user picks
		/// an item.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
            ComboBox1.Items.Add ("IBM");
            ComboBox1.Items.Add ("Compaq");
            ComboBox1.Items.Add("方正");
            ComboBox1.Items.Add("联想");
            ComboBox1.Items.Add("HP");
            ComboBox1.Items.Add("Acer");
            ComboBox1.Items.Add("DEC");
                        
            ComboBox2.Items.Add ("奔腾4 1.0G");
            ComboBox2.Items.Add ("奔腾4 1.2G");
            ComboBox2.Items.Add("奔腾4 1.4G");
            ComboBox2.Items.Add("奔腾4 1.5G");
            ComboBox2.Items.Add("奔腾4 1.7G");
            ComboBox2.Items.Add("奔腾4 1.8G");
            ComboBox2.Items.Add("奔腾4 2.0G");

            ComboBox3.Items.Add ("128MB SDRAM");
            ComboBox3.Items.Add ("256MB DDR");
            ComboBox3.Items.Add ("256MB DDR 333");
            ComboBox3.Items.Add("512MB SDRAM");
            
            ComboBox4.Items.Add ("20GB");
            ComboBox4.Items.Add("32GB");
            ComboBox4.Items.Add("40GB");
            ComboBox4.Items.Add("60GB");
            ComboBox4.Items.Add("80GB");
		}

		private void ComboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
		{
		}

		private void Button1_Click(object sender, System.EventArgs e)
		{
            // CR LF separates the lines of the message, matching the Visual Basic vbCrLf constant.
            string vbCrLf = "\r\n";
            string szTmp;
            // Text is read as-is. If nothing was chosen, the model line shows the designer text
            // "ComboBox1", and the CPU line ends empty.
            szTmp = "所选择的配置为:″" + vbCrLf + "机型:″" + ComboBox1.Text + vbCrLf + "CPU:" + ComboBox2.Text + vbCrLf + "内存:" + ComboBox3.Text + vbCrLf + "硬盘:" + ComboBox4.Text ;
            
            // Shows a modal box with only an OK button and waits until the user dismisses it.
            Microsoft.VisualBasic.Interaction.MsgBox (szTmp , Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "微机配置");
		}

		private void Button2_Click(object sender, System.EventArgs e)
		{	        
            // Ends the whole application at once through the Visual Basic runtime, rather than
            // just closing this form.
            Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
		}
		#endregion
	}
}
