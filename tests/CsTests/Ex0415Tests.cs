/*
 * Checks the triangular 9 × 9 table that ex0415's form writes with Debug when shown, by splitting
 * the output on newlines and sampling lines.
 */
using Xunit;

namespace CsTests
{
    public class Ex0415Tests
    {
        [Fact]
        public void PrintsTheTriangularTable()
        {
            var lines = Ui.Debug(() => new ex0415.Form1().Show()).Split('\n');
            Assert.Equal(14, lines.Length);
            Assert.Equal("    9 * 9 table", lines[1]);
            Assert.Equal(" *     1     2     3     4     5     6     7     8     9", lines[3]);
            // Row 3 holds only three products and keeps its trailing column gap, so the row ends
            // in a space.
            Assert.Equal(" 3     3     6     9 ", lines[6]);
            Assert.Equal(" 9     9     18    27    36    45    54    63    72    81", lines[12]);
        }
    }
}
