/*
 * Checks ex0809's toolbar: the tbie button leaves the time panel showing a fixed text, while the
 * tbtime button starts a clock that changes and matches the current time within two seconds.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace CsTests
{
    public class Ex0809Tests
    {
        [Fact]
        public void TimeButtonRunsTheClock()
        {
            var form = new ex0809.FORM1();
            form.Show();
            Ui.Raise(form, "ToolBar1_ButtonClick", new ToolBarButtonClickEventArgs(form.tbie));
            Ui.Wait(1200);
            // After 1.2 s the panel still shows the fixed time, so tbie has not started the clock.
            Assert.Equal("15:12:26", form.StpnlTime.Text);
            Ui.Raise(form, "ToolBar1_ButtonClick", new ToolBarButtonClickEventArgs(form.tbtime));
            Ui.Wait(1200);
            var first = form.StpnlTime.Text;
            Ui.Wait(1500);
            Assert.NotEqual(first, form.StpnlTime.Text);
            var now = DateTime.Now;
            Assert.Contains(form.StpnlTime.Text, new[] { 0, -1, -2 }.Select(s => now.AddSeconds(s).ToLongTimeString()));
            form.Close();
        }
    }
}
