/*
 * Checks that clicking ex0619's form writes to TextBox1 an integral that rounds to 38.0 at one
 * decimal place.
 */
using System;
using Xunit;

namespace CsTests
{
    public class Ex0619Tests
    {
        [Fact]
        public void ClickShowsTheIntegralNear38()
        {
            var form = new ex0619.Form1();
            form.Show();
            Ui.Raise(form, "Form1_Click");
            Assert.Equal(38.0, double.Parse(form.TextBox1.Text), 1);
        }
    }
}
