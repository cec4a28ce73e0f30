/*
 * Drives ex0614's cipher form through its buttons: Button1 encrypts TextBox1 into TextBox2,
 * Button2 decrypts TextBox2 into TextBox3, and Button3 clears all three.
 */
using Xunit;

namespace CsTests
{
    public class Ex0614Tests
    {
        [Fact]
        public void EncryptShiftsLettersByFive()
        {
            var form = new ex0614.Form1();
            form.Show();
            // Xyz tests wrap-around: X, y and z shifted by five become C, d and e, while letter
            // case and the space are kept.
            form.TextBox1.Text = "Xyz ab";
            form.Button1.PerformClick();
            Assert.Equal("Cde fg", form.TextBox2.Text);
        }

        [Fact]
        public void DecryptShiftsBackIntoTextBox3()
        {
            var form = new ex0614.Form1();
            form.Show();
            // The trailing 1 checks that a digit passes through decryption unchanged.
            form.TextBox2.Text = "Cde fg 1";
            form.Button2.PerformClick();
            Assert.Equal("Xyz ab 1", form.TextBox3.Text);
        }

        [Fact]
        public void ClearEmptiesTheThreeBoxes()
        {
            var form = new ex0614.Form1();
            form.Show();
            // Every box starts non-empty, so an empty concatenation proves all three were cleared.
            form.TextBox1.Text = form.TextBox2.Text = form.TextBox3.Text = "x";
            form.Button3.PerformClick();
            Assert.Equal("", form.TextBox1.Text + form.TextBox2.Text + form.TextBox3.Text);
        }
    }
}
