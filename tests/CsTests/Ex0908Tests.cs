/*
 * Checks ex0908's form, which loads one file into TextBox1 and copies it to a second: without the
 * source, Main fails in a child; with it, the text appears and the copy matches.
 */
using System;
using System.IO;
using Xunit;

namespace CsTests
{
    public class Ex0908Tests
    {
        public static void Start() => ex0908.Form1.Main();

        [Fact]
        public void CopiesTheFileThroughTheBox()
        {
            var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            var cwd = Environment.CurrentDirectory;
            Environment.CurrentDirectory = dir;
            try
            {
                // Main runs in a child process, whose output must name FileNotFoundException while
                // the source file is absent.
                Assert.Contains("FileNotFoundException", Ui.RunInChild(typeof(Ex0908Tests), nameof(Start), dir).Output);
                // The source is written only after the child run, so this form finds it.
                File.WriteAllText("d:\\temp\\smtext1.txt", "first\r\nsecond\r\n");
                var form = new ex0908.Form1();
                form.Show();
                Assert.Equal("first\r\nsecond\r\n", form.TextBox1.Text);
                Assert.Equal("first\r\nsecond\r\n", File.ReadAllText("d:\\temp\\smtext2.txt"));
                form.Close();
            }
            finally { Environment.CurrentDirectory = cwd; Directory.Delete(dir, true); }
        }
    }
}
