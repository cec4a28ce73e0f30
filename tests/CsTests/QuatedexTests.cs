/*
 * Checks the prime test on two forms: 29 is reported prime and 91 is not; the null answer
 * dismisses the first message box.
 */
using Xunit;

namespace CsTests
{
    public class QuatedexTests
    {
        [Fact]
        public void PrimeTestOfTypedNumber()
        {
            var shown = Ui.Answer(() => { new quatedex.Form1().Show(); new quatedex.Form1().Show(); }, "29", null, "91");
            Assert.Equal(new[] { " 29是一个素数", " 91不是一个素数" }, shown);
        }
    }
}
