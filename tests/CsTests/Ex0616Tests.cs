/*
 * Checks that clicking ex0616's Button1 finds 21 by binary search and writes index 3 to TextBox1,
 * reaching controls by name.
 */
using Xunit;

namespace CsTests
{
    public class Ex0616Tests
    {
        [Fact]
        public void BinarySearchFinds21AtIndex3()
        {
            var form = new ex0616.Form1();
            form.Show();
            ((System.Windows.Forms.Button)form.Controls["Button1"]).PerformClick();
            Assert.Equal("3", form.Controls["TextBox1"].Text);
        }
    }
}
