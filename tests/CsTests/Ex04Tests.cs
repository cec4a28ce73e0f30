/*
 * Checks that ex04.Module1.Main shows one message box with the square of 2.
 */
using Xunit;

namespace CsTests
{
    public class Ex04Tests
    {
        [Fact]
        public void ShowsTheSquare()
        {
            Assert.Equal(new[] { "square of 2 is4" }, Ui.Answer(ex04.Module1.Main));
        }
    }
}
