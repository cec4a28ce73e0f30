using System.Diagnostics;
using Xunit;

namespace CsTests
{
    public class Ex0602Tests
    {
        [Fact]
        public void ThreeLinesWithWaits()
        {
            var clock = Stopwatch.StartNew();
            var output = Ui.Debug(() => new ex0602.Form1().Show());
            // DelayLoop counts whole seconds, so the waits last 4-5 s and 9-10 s.
            Assert.InRange(clock.Elapsed.TotalSeconds, 13, 16);
            Assert.Equal("现在输出第一行\n等待5秒钟……\n\n输出第二行\n等待10秒钟……\n\n输出第三行\n", output);
        }
    }
}
