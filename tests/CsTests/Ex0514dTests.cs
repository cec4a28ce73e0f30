/*
 * Checks the three list items that ex0514d's form writes with Debug after its inserts, in that
 * order.
 */
using Xunit;

namespace CsTests
{
    public class Ex0514dTests
    {
        [Fact]
        public void ShowsTheItemsAfterTheInserts()
        {
            var output = Ui.Debug(() => new ex0514d.Form1().Show());
            Assert.Equal("这是新插入的一行\nname7\nThis is a new one inserted\n", output);
        }
    }
}
