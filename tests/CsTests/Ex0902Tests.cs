using System;
using System.IO;
using System.Linq;
using Xunit;

namespace CsTests
{
    public class Ex0902Tests
    {
        [Fact]
        public void ClickAppendsTheTableAtItsColumns()
        {
            var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            var old = Environment.CurrentDirectory;
            Environment.CurrentDirectory = dir;
            try
            {
                var form = new ex0902.Form1();
                form.Show();
                form.Button1.PerformClick();
                var lines = File.ReadAllLines("d:\\temp\\test.txt");
                Assert.Equal(3, lines.Length);
                Assert.Equal(new[] { 1, 9, 15, 23, 31 }, new[] { "姓名", "年龄", "职务", "单位", "籍贯" }.Select(w => lines[0].IndexOf(w)));
                Assert.Equal(" 李得胜      32   处长      科研处     上海", lines[2]);
            }
            finally { Environment.CurrentDirectory = old; }
        }
    }
}
