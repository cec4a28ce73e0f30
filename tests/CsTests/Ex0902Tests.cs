/*
 * Checks that each click of ex0902's Button1 appends a three-line table to the file the test
 * reads, with a new empty folder as the current directory so the lines come from these two clicks
 * alone.
 */
using System;
using System.IO;
using System.Linq;
using Xunit;

namespace CsTests
{
    public class Ex0902Tests
    {
        [Fact]
        public void EachClickAppendsATableOnLinesOfItsOwn()
        {
            var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            var old = Environment.CurrentDirectory;
            Environment.CurrentDirectory = dir;
            try
            {
                var form = new ex0902.Form1();
                form.Show();
                form.Button1.PerformClick();
                form.Button1.PerformClick();
                var lines = File.ReadAllLines("d:\\temp\\test.txt");
                Assert.Equal(6, lines.Length);
                foreach (var table in new[] { 0, 3 })
                {
                    // Each header must have the five column titles at character positions 1, 9,
                    // 15, 23 and 31, fixing the column layout.
                    Assert.Equal(new[] { 1, 9, 15, 23, 31 }, new[] { "姓名", "年龄", "职务", "单位", "籍贯" }.Select(w => lines[table].IndexOf(w)));
                    Assert.StartsWith(" 张得功", lines[table + 1]);
                    Assert.Equal(" 李得胜      32   处长      科研处     上海", lines[table + 2]);
                }
            }
            finally { Environment.CurrentDirectory = old; }
        }
    }
}
