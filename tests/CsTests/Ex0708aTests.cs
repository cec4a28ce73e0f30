/*
 * Checks that loading ex0708a's form fills CheckedListBox1 with twelve maker names, with IBM first
 * and NCR last.
 */
using System.Linq;
using Xunit;

namespace CsTests
{
    public class Ex0708aTests
    {
        [Fact]
        public void LoadListsTheTwelveMakers()
        {
            var form = new ex0708a.Form1();
            form.Show();
            var items = form.CheckedListBox1.Items.Cast<string>().ToList();
            Assert.Equal(12, items.Count);
            Assert.Equal(new[] { "IBM", "NCR" }, new[] { items[0], items[11] });
        }
    }
}
