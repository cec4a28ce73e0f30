using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
namespace ex0415
{
	/// <summary>
	/// Form1에 대한 요약 설명입니다.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// 필수 디자이너 변수입니다.
		/// </summary>
		private System.ComponentModel.IContainer components;
	
		public Form1()
		{
			// Load fires when Application.Run shows the form, so the table is written once at
			// startup.
			this.Load += new EventHandler(Form1_Load);

			//
			// Windows Form 디자이너 지원에 필요합니다.
			//
			InitializeComponent();
		}


		/// <summary>
		/// 사용되고 있는 모든 리소스를 정리합니다.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form 디자이너에서 생성한 코드
		/// <summary>
		/// 디자이너 지원에 필요한 메서드입니다. 
		/// 이 메서드의 내용을 코드 편집기로 수정하지 마십시오.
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


		/// <summary>
		/// 해당 응용 프로그램의 주 진입점입니다.
		/// </summary>
		[STAThread]
		public static void Main() 
		{
			Application.Run(new Form1());
		}


		private void Form1_Load(object sender, System.EventArgs e)
		{
			// Debug output only appears in builds that define DEBUG.
			System.Diagnostics.Debug.WriteLine("");
			
			//
			// 1행 - 3열 공백 출력
			//
			for (int i = 1; i <= 3; i++)
				System.Diagnostics.Debug.Write(" ");
			
			//
			// 1행 - 제목 출력
			//
			System.Diagnostics.Debug.WriteLine(" 9 * 9 table");
			
			
			//
			// 2행 - 1열에 숫자 출력
			//
			System.Diagnostics.Debug.WriteLine("");
			System.Diagnostics.Debug.Write(" *");
			// Each header cell, "    " + " 3", is also six characters wide to match the cells
			// below.
			for (int i = 1; i <= 9; i++)
				System.Diagnostics.Debug.Write("    " + Microsoft.VisualBasic.Conversion.Str(i));
			
			System.Diagnostics.Debug.WriteLine("");
			// Only the cells where j <= i are written, so row i holds i products and the table is
			// triangular.
			for (int i = 1; i <= 9; i++)
			{
				//
				// 3행 - 1열에 숫자와 공백한칸 출력
				//
				System.Diagnostics.Debug.Write(Microsoft.VisualBasic.Conversion.Str(i) + " ");
				
				//
				// 3행 - 2열부터 10열까지 테이블 값 출력
				//
				for (int j = 1; j <= i; j++)
				{
					int m = i * j;
					// Str puts a leading space before non-negative numbers, so each cell is six
					// characters wide: "   " + " 12" for two digits, "   " + " 5" + " " for one
					// digit. This keeps the columns aligned.
					if (m >= 10)
					{
						System.Diagnostics.Debug.Write("   " + Microsoft.VisualBasic.Conversion.Str(m));
					}
					else
					{
						System.Diagnostics.Debug.Write("   " + Microsoft.VisualBasic.Conversion.Str(m) + " ");
					}
				}
				System.Diagnostics.Debug.WriteLine("");
			}
		}
	}
}
