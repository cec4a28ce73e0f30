using Xunit;

namespace CsTests
{
    public class Ex0501Tests
    {
        [Fact]
        public void AverageAndCountAboveIt()
        {
            // The score equal to the average (70) is not counted.
            var output = Ui.Debug(() => Ui.Answer(() => new ex0501.Form1().Show(),
                "60", "70", "80", "90", "100", "50", "65", "75", "85", "25"));
            Assert.Equal("705\n", output);
        }
    }
}
