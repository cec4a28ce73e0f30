/*
 * Shows a window with a toolbar, a rich text box and a status bar whose second panel can show a
 * live clock. The constructor builds the controls through InitializeComponent. The ToolBar1 and
 * Timer1 property setters hook their event handlers, so assigning those properties there also
 * wires the button clicks and timer ticks. Clicking the second toolbar button enables the timer.
 * From then on, each tick writes the current time into StpnlTime, replacing its fixed design-time
 * text.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace ex0809
{
	/// <summary>
	/// Form1 的摘要说明。
	/// </summary>
	public class FORM1 : System.Windows.Forms.Form
    {
        #region designer
        /// <summary>
        /// Windows Forms needs a single-threaded apartment on the UI thread; Application.Run then
        /// blocks until the form closes.
        /// </summary>
        [STAThread]
        public static void Main()
        {
            Application.Run(new FORM1());
        }

        public FORM1()
        {
            InitializeComponent();
        }
	
		/// <summary>
		/// 清理所有正在使用的资源。
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// disposing is true only on an explicit Dispose call; components owns ImageList1 and
			// Timer1, so disposing it also stops the timer.
			if( disposing )
			{
				if ( components != null ) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows 窗体设计器生成的代码

		private System.Windows.Forms.StatusBar _StatusBar1;
		private System.Windows.Forms.RichTextBox _RichTextBox1;
		private System.Windows.Forms.Timer _Timer1;
		private System.Windows.Forms.ImageList _ImageList1;
		private System.Windows.Forms.ToolBar _ToolBar1;
		private System.Windows.Forms.StatusBarPanel _StatusBarPanel1;
		private System.Windows.Forms.ToolBarButton _tbie;
		private System.Windows.Forms.ToolBarButton _tbtime;
		private System.Windows.Forms.StatusBarPanel _StpnlTime;
		private System.Windows.Forms.ToolBarButton _tbbox;
		private System.Windows.Forms.ToolBarButton _tbnew;
		private System.Windows.Forms.ToolBarButton _tbcut;
		private System.Windows.Forms.ToolBarButton _tbopen;
		private System.ComponentModel.IContainer components;
		
		internal virtual System.Windows.Forms.ToolBar ToolBar1
		{
			get
			{
				return _ToolBar1;
			}
			set
			{
				// The handler is removed from the old toolbar before the swap so a replaced
				// toolbar no longer triggers ToolBar1_ButtonClick; the null checks cover the first
				// assignment and clearing to null.
				if (_ToolBar1 != null)
				{
					_ToolBar1.ButtonClick -= new ToolBarButtonClickEventHandler(ToolBar1_ButtonClick);
				}
				_ToolBar1 = value;
				if (_ToolBar1 != null)
				{
					_ToolBar1.ButtonClick += new ToolBarButtonClickEventHandler(ToolBar1_ButtonClick);
				}
			}
		}
		
		internal virtual System.Windows.Forms.RichTextBox RichTextBox1
		{
			get
			{
				return _RichTextBox1;
			}
			set
			{
				_RichTextBox1 = value;
			}
		}
		
		internal virtual System.Windows.Forms.ImageList ImageList1
		{
			get
			{
				return _ImageList1;
			}
			set
			{
				_ImageList1 = value;
			}
		}
		
		internal virtual System.Windows.Forms.ToolBarButton tbie
		{
			get
			{
				return _tbie;
			}
			set
			{
				_tbie = value;
			}
		}
		
		public virtual System.Windows.Forms.ToolBarButton tbtime
		{
			get
			{
				return _tbtime;
			}
			set
			{
				_tbtime = value;
			}
		}
		
		internal virtual System.Windows.Forms.ToolBarButton tbopen
		{
			get
			{
				return _tbopen;
			}
			set
			{
				_tbopen = value;
			}
		}
		
		internal virtual System.Windows.Forms.ToolBarButton tbbox
		{
			get
			{
				return _tbbox;
			}
			set
			{
				_tbbox = value;
			}
		}
		
		internal virtual System.Windows.Forms.ToolBarButton tbnew
		{
			get
			{
				return _tbnew;
			}
			set
			{
				_tbnew = value;
			}
		}
		
		internal virtual System.Windows.Forms.ToolBarButton tbcut
		{
			get
			{
				return _tbcut;
			}
			set
			{
				_tbcut = value;
			}
		}
		
		internal virtual System.Windows.Forms.Timer Timer1
		{
			get
			{
				return _Timer1;
			}
			set
			{
				// Same detach-then-attach pattern as ToolBar1, so only the current timer raises
				// Timer1_Tick.
				if (_Timer1 != null)
				{
					_Timer1.Tick -= new EventHandler(Timer1_Tick);
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += new EventHandler(Timer1_Tick);
				}
			}
		}
		
		internal virtual System.Windows.Forms.StatusBar StatusBar1
		{
			get
			{
				return _StatusBar1;
			}
			set
			{
				_StatusBar1 = value;
			}
		}
		
		internal virtual System.Windows.Forms.StatusBarPanel StatusBarPanel1
		{
			get
			{
				return _StatusBarPanel1;
			}
			set
			{
				_StatusBarPanel1 = value;
			}
		}
		
		internal virtual System.Windows.Forms.StatusBarPanel StpnlTime
		{
			get
			{
				return _StpnlTime;
			}
			set
			{
				_StpnlTime = value;
			}
		}
		
		//注意: 以下过程是 Windows 窗体设计器所必需的
		//可以使用 Windows 窗体设计器修改此过程。
		//不要使用代码编辑器修改它。
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(FORM1));
			this.ToolBar1 = new System.Windows.Forms.ToolBar();
			this.tbie = new System.Windows.Forms.ToolBarButton();
			this.tbtime = new System.Windows.Forms.ToolBarButton();
			this.tbopen = new System.Windows.Forms.ToolBarButton();
			this.tbbox = new System.Windows.Forms.ToolBarButton();
			this.tbnew = new System.Windows.Forms.ToolBarButton();
			this.tbcut = new System.Windows.Forms.ToolBarButton();
			this.ImageList1 = new System.Windows.Forms.ImageList(this.components);
			this.RichTextBox1 = new System.Windows.Forms.RichTextBox();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.StatusBar1 = new System.Windows.Forms.StatusBar();
			this.StatusBarPanel1 = new System.Windows.Forms.StatusBarPanel();
			this.StpnlTime = new System.Windows.Forms.StatusBarPanel();
			((System.ComponentModel.ISupportInitialize)this.StatusBarPanel1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.StpnlTime).BeginInit();
			this.SuspendLayout();
			//
			//ToolBar1
			//
			this.ToolBar1.Buttons.AddRange(new System.Windows.Forms.ToolBarButton[] {this.tbie, this.tbtime, this.tbopen, this.tbbox, this.tbnew, this.tbcut});
			this.ToolBar1.DropDownArrows = true;
			this.ToolBar1.ImageList = this.ImageList1;
			this.ToolBar1.Location = new System.Drawing.Point(0, 0);
			this.ToolBar1.Name = "ToolBar1";
			this.ToolBar1.ShowToolTips = true;
			this.ToolBar1.Size = new System.Drawing.Size(292, 28);
			this.ToolBar1.TabIndex = 0;
			//
			//tbie
			//
			this.tbie.ImageIndex = 3;
			//
			//tbtime
			//
			this.tbtime.ImageIndex = 0;
			this.tbtime.ToolTipText = "显示系统时间";
			//
			//tbopen
			//
			this.tbopen.ImageIndex = 2;
			//
			//tbbox
			//
			this.tbbox.ImageIndex = 4;
			//
			//tbnew
			//
			this.tbnew.ImageIndex = 5;
			//
			//tbcut
			//
			this.tbcut.ImageIndex = 1;
			//
			//ImageList1
			//
			this.ImageList1.ImageSize = new System.Drawing.Size(16, 16);
			this.ImageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ImageList1.ImageStream")));
			this.ImageList1.TransparentColor = System.Drawing.Color.Transparent;
			//
			//RichTextBox1
			//
			this.RichTextBox1.Location = new System.Drawing.Point(8, 56);
			this.RichTextBox1.Name = "RichTextBox1";
			this.RichTextBox1.Size = new System.Drawing.Size(272, 176);
			this.RichTextBox1.TabIndex = 1;
			this.RichTextBox1.Text = "各单位，各在职攻读博、硕士学位研究生教师：";
			//
			//Timer1
			//
			this.Timer1.Interval = 1000;
			//
			//StatusBar1
			//
			this.StatusBar1.Location = new System.Drawing.Point(0, 251);
			this.StatusBar1.Name = "StatusBar1";
			this.StatusBar1.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {this.StatusBarPanel1, this.StpnlTime});
			this.StatusBar1.ShowPanels = true;
			this.StatusBar1.Size = new System.Drawing.Size(292, 22);
			this.StatusBar1.TabIndex = 2;
			this.StatusBar1.Text = "StatusBar1";
			//
			//StatusBarPanel1
			//
			this.StatusBarPanel1.Text = "设计者：王晓明";
			//
			//StpnlTime
			//
			this.StpnlTime.Text = "15:12:26";
			//
			//FORM1
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Controls.Add(this.StatusBar1);
			this.Controls.Add(this.RichTextBox1);
			this.Controls.Add(this.ToolBar1);
			this.Name = "FORM1";
			this.Text = "NOTEPAD.NET";
			((System.ComponentModel.ISupportInitialize)this.StatusBarPanel1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.StpnlTime).EndInit();
			this.ResumeLayout(false);
		}
		#endregion
		#endregion

		private void ToolBar1_ButtonClick(System.Object sender, ToolBarButtonClickEventArgs e)
		{
			// The index follows the AddRange order (tbie 0, tbtime 1, tbopen 2, and so on); a
			// button not in the collection gives -1, and every index other than 1 is ignored.
			int position = ToolBar1.Buttons.IndexOf(e.Button);
			// Position 1 is tbtime ("显示系统时间"): it starts the clock in StpnlTime.
			if (position == 1) Timer1.Enabled = true;
		}
		
		private void Timer1_Tick(System.Object sender, System.EventArgs e)
		{
			// ToLongTimeString follows the current culture, giving for example 15:12:26 in a
			// 24-hour culture; the first update comes about 1000 ms after the click.
			string str = DateTime.Now.ToLongTimeString();
			StpnlTime.Text = str;
		}
		
	}
}
