/*
 * Checks ex0709's configuration form: OK shows the four combo box choices in one message box, and
 * Cancel ends the program, so that case runs in a child process.
 */
using System;
using System.Windows.Forms;
using Xunit;

namespace CsTests
{
    // The part's AssemblyInfo.cs is its own, so its internal controls are reached by name.
    public class Ex0709Tests
    {
        [Fact]
        public void OkShowsTheChosenConfiguration()
        {
            var form = new ex0709.Form1();
            form.Show();
            var picks = new[] { 1, 3, 1, 2 };
            // ComboBox1 to ComboBox4 get indices 1, 3, 1 and 2, which must give the model, CPU,
            // memory and disk lines expected below.
            for (var i = 0; i < 4; i++) ((ComboBox)form.Controls["ComboBox" + (i + 1)]).SelectedIndex = picks[i];
            var shown = Ui.Answer(() => ((Button)form.Controls["Button1"]).PerformClick());
            Assert.Equal(new[] { "所选择的配置为:″\r\n机型:″Compaq\r\nCPU:奔腾4 1.5G\r\n内存:256MB DDR\r\n硬盘:40GB" }, shown);
        }

        /// <summary>
        /// Runs only in the child: if the click ends the program, the final Write never happens.
        /// </summary>
        public static void ClickCancel()
        {
            var form = new ex0709.Form1();
            form.Show();
            ((Button)form.Controls["Button2"]).PerformClick();
            Console.Write("still running");
        }

        /// <summary>
        /// Exit code 0 and empty output show the program ended before "still running" could be
        /// written.
        /// </summary>
        [Fact]
        public void CancelEndsTheProgram() =>
            Assert.Equal((0, ""), Ui.RunInChild(typeof(Ex0709Tests), nameof(ClickCancel)));
    }
}
