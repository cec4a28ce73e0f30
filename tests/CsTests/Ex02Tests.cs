/*
 * Checks that ex02.module1.Main prints exactly one line to the console, by sending Console.Out to
 * a StringWriter and restoring it afterwards.
 */
using System;
using System.IO;
using Xunit;

namespace CsTests
{
    public class Ex02Tests
    {
        [Fact]
        public void PrintsThePig()
        {
            var output = new StringWriter();
            var console = Console.Out;
            Console.SetOut(output);
            try { ex02.module1.Main(); }
            finally { Console.SetOut(console); }
            Assert.Equal("This is a pig!" + Environment.NewLine, output.ToString());
        }
    }
}
