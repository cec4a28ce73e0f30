/*
 * Checks that typing a, b, c and then ? in successive InputBoxes reports three characters, with
 * the ? not counted.
 */
using Xunit;

namespace CsTests
{
    public class _0413Tests
    {
        [Fact]
        public void CountsCharactersUntilQuestionMark()
        {
            var shown = Ui.Answer(() => new _0413.Form1().Show(), "a", "b", "c", "?");
            Assert.Equal(new[] { "number of character entered:3" }, shown);
        }
    }
}
