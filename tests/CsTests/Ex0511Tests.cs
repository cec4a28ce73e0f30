/*
 * Checks the record table that ex0511's form writes with Debug: a blank line, the header, 80 '='
 * characters and one row.
 */
using Xunit;

namespace CsTests
{
    public class Ex0511Tests
    {
        [Fact]
        public void PrintsTheRecord()
        {
            var output = Ui.Debug(() => new ex0511.Form1().Show());
            Assert.Equal("\nnum  name   title    addr    zip    tel\n" + new string('=', 80)
                + "\n 1  张三  教授     长沙  410075  5550123\n", output);
        }
    }
}
