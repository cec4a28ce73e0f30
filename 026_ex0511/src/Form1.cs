/*
 * A Windows Forms program whose form, when loaded, fills one mail record and writes it to the
 * debug output as a header, a rule and one data row. Main runs the form, and the constructor hooks
 * the Load handler.
 */
namespace ex0511
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;

	public class Form1 : System.Windows.Forms.Form
	{

		[System.STAThread]
		public static void Main()
		{
			System.Windows.Forms.Application.Run(new Form1());
		}

		private System.ComponentModel.IContainer components;

		public Form1()
		{
			// Hooking Load before InitializeComponent is fine, because Load is raised only when
			// Application.Run shows the form, after the constructor returns.
			Load += new System.EventHandler(this.Form1_Load);
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if(components != null)
					components.Dispose();
			base.Dispose( disposing );
		}

		#region Windows Form 设计器生成的代码
		/// 设计器支持所需的方法 - 不要使用代码编辑器修改
		/// 此方法的内容。
		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.Name = "Form1";
			this.Text = "Form1";
		}
		#endregion


		/// <summary>
		/// Value type holding one address row. Form1_Load assigns every field before reading any,
		/// as C# requires for a local struct.
		/// </summary>
		public struct mail
		{
			public Int16 num;
			public string name;
			public string title; 
			public string addr; 
			public Int32 zip;
			public string tel;
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			mail x;
			string s;
			// s is the two-space gap placed between printed columns.
			s = "  ";
			x.num = 1;
			x.name = "张三";
			x.title = "教授";
			x.addr = "长沙";
			x.zip = 410075;
			x.tel = "5550123";
			System.Diagnostics.Debug.WriteLine("");
			// Each Write and WriteLine pair builds one output line.
			System.Diagnostics.Debug.Write("num  name   title    addr");                       
			System.Diagnostics.Debug.WriteLine("    zip    tel");
			System.Diagnostics.Debug.Write("====================================================");
			System.Diagnostics.Debug.WriteLine("============================");  
			// The title gets three extra spaces so the address lines up under its header.
			System.Diagnostics.Debug.Write(" "+x.num.ToString()+s+x.name+s+x.title+"   "+s+x.addr);  
			System.Diagnostics.Debug.WriteLine("  "+x.zip.ToString()+ s + x.tel);
		}

	}
}
