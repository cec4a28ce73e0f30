/*
 * Shows the form, asks for ten student scores in input boxes, averages them, counts the scores
 * strictly above that average, and writes the average and count to debug output.
 */
using System;
using System.Windows.Forms;

namespace ex0501
{
	/// <summary>
	/// 编写一个表示输入 10 名学生成绩的过程，
	/// 输出高于平均分的学生个数。
	/// </summary>
	public partial class Form1 : Form
	{
		public Form1()
		{
			this.Load += new EventHandler(Form1_Load);
			InitializeComponent();
		}
		void Form1_Load(object sender, EventArgs e)
		{
			float sum;
			// Slot 0 is unused; scores fill indices 1 to 10.
			int[] scores = new int[11];
			sum = 0F;
			for (int i = 1; i <= 10; i++)
			{
				scores[i] = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.
				                      Interaction.InputBox("输入" + i.ToString() + "位学生的成绩", "", "", -1, -1));
				sum += scores[i];
			}
			// Since sum is a float, a total of 855 gives 85.5.
			sum = sum / 10;
			int higherCount = 0;
			for (int i = 1; i <= 10; i++)
				if (scores[i] > sum)
					higherCount++;
			System.Diagnostics.Debug.WriteLine(sum.ToString() + "" + higherCount.ToString() + "");
		}
	}
}
