/*
 * Checks ex0911's file form: Button1 writes records read from InputBoxes until the answer to go on
 * is not y, Button2 reads them back into TextBox1, and Button3 closes the form.
 */
using System;
using System.IO;
using Xunit;

namespace CsTests
{
    public class Ex0911Tests
    {
        [Fact]
        public void WrittenRecordsAreReadBackAndReplaceTheOldOnes()
        {
            var old = Environment.CurrentDirectory;
            // A new empty folder as the current directory keeps data from earlier runs out of the
            // file.
            Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            try
            {
                var form = new ex0911.Form1();
                form.Show();
                // Answers come as number, name and go-on in turn: 1 Zhang y, then 2 Li N, so two
                // records are written.
                Ui.Answer(() => form.Button1.PerformClick(), "1", "Zhang", "y", "2", "Li", "N");
                form.Button2.PerformClick();
                Assert.Equal("1 Zhang\r\n2 Li\r\n", form.TextBox1.Text);
                // A number that is not one ends the writing with an error after the first record.
                Assert.ThrowsAny<Exception>(() => Ui.Answer(() => form.Button1.PerformClick(), "3", "Wang", "y", "x"));
                form.Button2.PerformClick();
                // Only record 3 comes back, so the second write replaced the file instead of
                // appending to it.
                Assert.Equal("3 Wang\r\n", form.TextBox1.Text);
            }
            finally { Environment.CurrentDirectory = old; }
        }

        [Fact]
        public void Button3ClosesTheForm()
        {
            var form = new ex0911.Form1();
            form.Show();
            form.Button3.PerformClick();
            // Closing a form shown modelessly disposes it.
            Assert.True(form.IsDisposed);
        }
    }
}
