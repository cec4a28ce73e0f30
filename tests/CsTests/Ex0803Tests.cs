/*
 * Checks ex0803's colour buttons: Button1 colours TextBox1 with ColorDialog1's colour only when OK
 * is pressed, and Button2 colours the form.
 */
using System.Drawing;
using Xunit;

namespace CsTests
{
    public class Ex0803Tests
    {
        [Fact]
        public void OkColoursTheTextBoxCancelLeavesIt()
        {
            var form = new ex0803.Form1();
            form.Show();
            // The colour is preset because the helper only presses a button and never picks a
            // colour in the dialog.
            form.ColorDialog1.Color = Color.Red;
            Ui.Answer(() => form.Button1.PerformClick(), "OK");
            form.ColorDialog1.Color = Color.Blue;
            // A null answer presses Cancel, so blue is not applied and the box stays red.
            Ui.Answer(() => form.Button1.PerformClick(), (string)null);
            Assert.Equal(Color.Red.ToArgb(), form.TextBox1.BackColor.ToArgb());
        }

        [Fact]
        public void OkColoursTheForm()
        {
            var form = new ex0803.Form1();
            form.Show();
            form.ColorDialog1.Color = Color.Red;
            Ui.Answer(() => form.Button2.PerformClick(), "OK");
            Assert.Equal(Color.Red.ToArgb(), form.BackColor.ToArgb());
        }
    }
}
