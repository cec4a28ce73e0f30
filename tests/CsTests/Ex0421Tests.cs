/*
 * Checks that showing ex0421's form raises one message box naming the cut that leaves no waste.
 */
using Xunit;

namespace CsTests
{
    public class Ex0421Tests
    {
        [Fact]
        public void PiecesWithLeastWaste()
        {
            var shown = Ui.Answer(() => new ex0421.Form1().Show());
            Assert.Equal(new[] { "17米长的3段,27米长的10段,剩余残料为 0米" }, shown);
        }
    }
}
