/*
 * Checks that showing ex0411's form raises exactly one message box, with the year count and
 * population.
 */
using Xunit;

namespace CsTests
{
    public class Ex0411Tests
    {
        [Fact]
        public void YearsUntilSevenBillion()
        {
            var shown = Ui.Answer(() => new ex0411.Form1().Show());
            Assert.Equal(new[] { " 13年后世界人口达 7006444982" }, shown);
        }
    }
}
