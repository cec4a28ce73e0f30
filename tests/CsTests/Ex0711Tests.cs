/*
 * Checks that ex0711's label follows the clock: its text changes between two reads 1.5 s apart and
 * matches the current long time within two seconds.
 */
using System;
using System.Linq;
using Xunit;

namespace CsTests
{
    public class Ex0711Tests
    {
        [Fact]
        public void LabelShowsTheRunningTime()
        {
            var form = new ex0711.Form1();
            form.Show();
            // The timer ticks every 1000 ms, so waiting 1.2 s allows at least one tick.
            Ui.Wait(1200);
            var first = form.Label1.Text;
            Ui.Wait(1500);
            Assert.NotEqual(first, form.Label1.Text);
            var now = DateTime.Now;
            Assert.Contains(form.Label1.Text, new[] { 0, -1, -2 }.Select(s => now.AddSeconds(s).ToLongTimeString()));
            form.Close();
        }
    }
}
