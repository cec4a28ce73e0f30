/*
 * Checks that both message boxes show the same changed values, so the by-reference call altered
 * the caller's variables.
 */
using Xunit;

namespace CsTests
{
    public class Ex0606Tests
    {
        [Fact]
        public void ByRefChangesTheCallersValues()
        {
            var shown = Ui.Answer(() => new ex0606.Form1().Show());
            Assert.Equal(new[] { "x= 110y= 120", "a= 110b= 120" }, shown);
        }
    }
}
