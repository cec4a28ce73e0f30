/*
 * A Windows Forms program whose single button, when clicked, appends a tab-aligned text table to a
 * file using the Visual Basic file functions. Main runs the form, whose constructor builds the
 * button. The Button1 property setter hooks Button1_Click whenever a button is assigned, so
 * assigning the button in InitializeComponent is what connects the click.
 */
namespace ex0902
{
	
	public class Form1 : System.Windows.Forms.Form
	{
		
		//Form 重写 Dispose，以清理组件列表。
		protected override void Dispose(bool disposing)
		{
			// Components are disposed only on an explicit Dispose call, but the base form is
			// disposed in both cases.
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}
		
		//Windows 窗体设计器所必需的
		private System.ComponentModel.IContainer components;

		
		//注意: 下面的过程是 Windows 窗体设计器所必需的
		//可以使用 Windows 窗体设计器修改它。  
		//不要使用代码编辑器修改它。
		[System.Diagnostics.DebuggerStepThrough()]private void InitializeComponent()
		{
			this.Button1 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			//Button1
			//
			this.Button1.Location = new System.Drawing.Point(0, 0);
			this.Button1.Name = "Button1";
			this.Button1.TabIndex = 0;
			this.Button1.Text = "Button1";
			//
			//Form1
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Controls.Add(this.Button1);
			this.Name = "Form1";
			this.Text = "Form1";
			this.ResumeLayout(false);
		
		}
		
		private System.Windows.Forms.Button _Button1;
		
		internal virtual System.Windows.Forms.Button Button1
		{
			get
			{
				return _Button1;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				// The handler is detached from the old button first, so a replaced button no
				// longer triggers Button1_Click.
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
		
		public Form1()
		{
			InitializeComponent();
		}
		
		[System.STAThreadAttribute()]public static void Main()
		{
			System.Windows.Forms.Application.Run(new Form1());
		}
		
		private void Button1_Click(System.Object sender, System.EventArgs e)
		{
			// Append mode adds text after any existing contents instead of overwriting them, and
			// file number 1 stays open until FileClose.
			Microsoft.VisualBasic.FileSystem.FileOpen(1, "d:\\temp\\test.txt", Microsoft.VisualBasic.OpenMode.Append, Microsoft.VisualBasic.OpenAccess.Default, Microsoft.VisualBasic.OpenShare.Default, -1);
			

			//数字输出的例子
			Microsoft.VisualBasic.FileSystem.Print(1, new object[] {Microsoft.VisualBasic.FileSystem.TAB(2), "姓名", Microsoft.VisualBasic.FileSystem.TAB(10), "年龄", Microsoft.VisualBasic.FileSystem.TAB(16), "职务"});
			// Print leaves the line open, so this call continues the header that the previous
			// Print started, with TAB(n) moving to column n.
			Microsoft.VisualBasic.FileSystem.Print(1, new object[] {Microsoft.VisualBasic.FileSystem.TAB(24), "单位", Microsoft.VisualBasic.FileSystem.TAB(32), "籍贯"});
			// PrintLine with no items ends the header line.
			Microsoft.VisualBasic.FileSystem.PrintLine(1);
			// Each PrintLine writes one row, using the header's column stops 2, 10, 16, 24 and 32,
			// and then ends the line.
			Microsoft.VisualBasic.FileSystem.PrintLine(1, new object[] {Microsoft.VisualBasic.FileSystem.TAB(2), "张得功", Microsoft.VisualBasic.FileSystem.TAB(10), 25, Microsoft.VisualBasic.FileSystem.TAB(16), "科长", Microsoft.VisualBasic.FileSystem.TAB(24), "劳动科", Microsoft.VisualBasic.FileSystem.TAB(32), "北京"});
			Microsoft.VisualBasic.FileSystem.PrintLine(1, new object[] {Microsoft.VisualBasic.FileSystem.TAB(2), "李得胜", Microsoft.VisualBasic.FileSystem.TAB(10), 32, Microsoft.VisualBasic.FileSystem.TAB(16), "处长", Microsoft.VisualBasic.FileSystem.TAB(24), "科研处", Microsoft.VisualBasic.FileSystem.TAB(32), "上海"});

			Microsoft.VisualBasic.FileSystem.FileClose(1);
		}
		
	}
	
}
