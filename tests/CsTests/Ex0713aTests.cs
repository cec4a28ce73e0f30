/*
 * Checks ex0713a's password form by feeding key presses to its KeyPress handler: a right password
 * continues, a wrong one asks again, and the twelfth key ends the program, so that case runs in a
 * child process.
 */
using System;
using System.Windows.Forms;
using Xunit;

namespace CsTests
{
    public class Ex0713aTests
    {
        /// <summary>
        /// Raises one KeyPress event per character, in order.
        /// </summary>
        static void Type(Form form, string keys)
        {
            foreach (var key in keys) Ui.Raise(form, "Form1_KeyPress", new KeyPressEventArgs(key));
        }

        [Fact]
        public void RightPasswordContinuesWrongOneAsksAgain()
        {
            var form = new ex0713a.Form1();
            form.Show();
            var shown = Ui.Answer(() =>
            {
                Type(form, "aBc");
                // Each key typed so far shows as one asterisk in Label1.
                Assert.Equal("***", form.Label1.Text);
                Type(form, "dwxyz");
            });
            Assert.Equal(new[] { "口令正确，继续...", "Continue......", "口令不对，请重新输入" }, shown);
        }

        /// <summary>
        /// Eleven keys leave the program running, so the marker is written; the twelfth ends it
        /// before "still running".
        /// </summary>
        public static void TypeTwelveKeys()
        {
            var form = new ex0713a.Form1();
            form.Show();
            Ui.Answer(() => Type(form, "abcdwxyzwxy"));
            Console.Write("11 keys;");
            Ui.Answer(() => Type(form, "z"));
            Console.Write("still running");
        }

        [Fact]
        public void TwelfthKeyEndsTheProgram() =>
            Assert.Equal((0, "11 keys;"), Ui.RunInChild(typeof(Ex0713aTests), nameof(TypeTwelveKeys)));
    }
}
