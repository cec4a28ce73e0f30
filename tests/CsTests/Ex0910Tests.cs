/*
 * Tests ex0910's record browser, each scenario in its own child process: Run writes two 30-byte
 * records and starts a job in that folder, and each job presses the form's buttons and prints the
 * four boxes.
 */
using System;
using System.IO;
using Microsoft.VisualBasic;
using Xunit;

namespace CsTests
{
    // The form keeps file 1 open in its own assembly, so each job runs in a child process.
    public class Ex0910Tests
    {
        // Writes two 30-byte records as 045 does, runs the job in that folder, returns its output.
        static string Run(string job)
        {
            var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName;
            // The file name is combined with dir so the file sits in the folder that becomes the
            // child's working directory.
            FileSystem.FileOpen(1, Path.Combine(dir, "d:\\temp\\employee.txt"), OpenMode.Random, OpenAccess.Write, OpenShare.Default, 30);
            // Records are numbered from 1: record 1 gets Name1, Unit1, age 21 and salary 1000,
            // record 2 gets Name2, Unit2, 22 and 2000.
            for (short n = 1; n <= 2; n++)
                FileSystem.FilePut(1, new ex0910.Form1.RecordType { EmName = "Name" + n, Wunit = "Unit" + n, Age = (short)(20 + n), Salary = (short)(1000 * n) }, n);
            FileSystem.FileClose(1);
            var (code, output) = Ui.RunInChild(typeof(Ex0910Tests), job, dir);
            // A nonzero exit code fails the test before any output is compared.
            Assert.Equal(0, code);
            return output;
        }

        /// <summary>
        /// Button3 opens the file and shows record 1, which every job starts from.
        /// </summary>
        static ex0910.Form1 Open()
        {
            var form = new ex0910.Form1();
            form.Show();
            form.Button3.PerformClick();
            return form;
        }

        /// <summary>
        /// Name and unit boxes are trimmed before printing, so padding in them does not affect the
        /// comparison.
        /// </summary>
        static void Write(ex0910.Form1 f) => Console.Write($"{f.TextBox1.Text.Trim()},{f.TextBox2.Text.Trim()},{f.TextBox3.Text},{f.TextBox4.Text};");

        // Opens the file, moves on, then opens it again while it is still open.
        public static void OpenFile()
        {
            var form = Open();
            Write(form);
            // Button2 moves to record 2, then Button3 opens the still-open file again and must
            // show record 1 without failing.
            form.Button2.PerformClick();
            form.Button3.PerformClick();
            Write(form);
        }

        [Fact]
        public void OpenShowsRecord1AndCanOpenAgain() => Assert.Equal("Name1,Unit1,21,1000;Name1,Unit1,21,1000;", Run(nameof(OpenFile)));

        public static void Browse()
        {
            var form = Open();
            // Answer gathers the message boxes raised at the ends, joined with commas after the
            // two printed records.
            Console.Write(string.Join(",", Ui.Answer(() =>
            {
                // Previous at record 1 and Next at record 2 each raise a message box; the moves
                // between them print record 2, then record 1.
                form.Button1.PerformClick();
                form.Button2.PerformClick();
                Write(form);
                form.Button2.PerformClick();
                form.Button1.PerformClick();
                Write(form);
            })));
        }

        [Fact]
        public void NextAndPreviousMoveAndStopAtTheEnds() =>
            Assert.Equal("Name2,Unit2,22,2000;Name1,Unit1,21,1000;这是第一个记录,这是最后一个记录", Run(nameof(Browse)));

        public static void Modify()
        {
            var form = Open();
            form.TextBox1.Text = "Wang";
            form.TextBox3.Text = "45";
            // Button4 writes the edited boxes into record 1; moving to record 2 and back reads it
            // from the file again.
            form.Button4.PerformClick();
            form.Button2.PerformClick();
            form.Button1.PerformClick();
            Write(form);
        }

        [Fact]
        public void ModifyWritesTheBoxesIntoTheRecord() => Assert.Equal("Wang,Unit1,45,1000;", Run(nameof(Modify)));

        public static void Exit()
        {
            // Button5 ends the child before "still running" is written, so Run gets exit code 0
            // and empty output.
            Open().Button5.PerformClick();
            Console.Write("still running");
        }

        [Fact]
        public void ExitEndsTheProgram() => Assert.Equal("", Run(nameof(Exit)));
    }
}
