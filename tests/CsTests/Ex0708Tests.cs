/*
 * Checks that double-clicking an item in either list of ex0708's form moves it to the other list,
 * with the handlers called by reflection.
 */
using System.Linq;
using Xunit;

namespace CsTests
{
    public class Ex0708Tests
    {
        [Fact]
        public void DoubleClickMovesTheSelectedItemToTheOtherList()
        {
            var form = new ex0708.Form1();
            form.Show();
            foreach (var item in new[] { "IBM", "Compaq" })
            {
                form.ListBox1.SelectedItem = item;
                Ui.Raise(form, "ListBox1_DoubleClick");
            }
            // Compaq comes before IBM here even though IBM was moved first.
            Assert.Equal(new[] { "Compaq", "IBM" }, form.ListBox2.Items.Cast<string>());
            form.ListBox2.SelectedItem = "IBM";
            Ui.Raise(form, "ListBox2_DoubleClick");
            Assert.Equal(new[] { "Compaq" }, form.ListBox2.Items.Cast<string>());
            // An item moved back from ListBox2 is added at the end of ListBox1.
            Assert.Equal("IBM", form.ListBox1.Items.Cast<string>().Last());
        }
    }
}
