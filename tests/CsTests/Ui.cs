using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace CsTests
{
    /// <summary>
    /// Drives a part as a person would: answers its InputBox and message box dialogs from a
    /// WinForms timer, captures its Debug output, and runs jobs that end the program in a child.
    /// </summary>
    public static class Ui
    {
        /// <summary>
        /// Runs act; each modal dialog that opens meanwhile takes the next answer: the text typed
        /// into an InputBox (null presses Cancel), or the caption of the button to press in a
        /// message box (null presses the first). Returns the message boxes' texts in order.
        /// </summary>
        public static List<string> Answer(Action act, params string[] answers)
        {
            var shown = new List<string>();
            var next = 0;
            var timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                var dialog = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal && f.Visible);
                if (dialog == null) return;
                var answer = next < answers.Length ? answers[next] : null;
                next++;
                var text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
                var box = dialog.Controls.OfType<TextBox>().FirstOrDefault();
                var buttons = Buttons(dialog).ToList();
                Button press;
                if (text != null)
                {
                    shown.Add((string)text.GetValue(dialog));
                    press = buttons.FirstOrDefault(b => b.Text == answer) ?? buttons[0];
                }
                else
                {
                    if (box != null && answer != null) box.Text = answer;
                    press = buttons.First(b => b.Text == (answer == null ? "Cancel" : "OK"));
                }
                press.PerformClick();
            };
            timer.Start();
            try { act(); }
            finally { timer.Dispose(); }
            return shown;
        }

        static IEnumerable<Button> Buttons(Control parent) =>
            parent.Controls.Cast<Control>().SelectMany(c => c is Button b ? new[] { b } : Buttons(c));

        /// <summary>Runs act and returns what it wrote with Debug.Write.</summary>
        public static string Debug(Action act)
        {
            var output = new StringWriter();
            var listener = new TextWriterTraceListener(output);
            Trace.Listeners.Add(listener);
            try { act(); }
            finally { Trace.Listeners.Remove(listener); listener.Flush(); }
            return output.ToString();
        }

        /// <summary>Pumps the message loop for the given time, so that timers and threads can act.</summary>
        public static void Wait(int milliseconds)
        {
            var end = DateTime.Now.AddMilliseconds(milliseconds);
            while (DateTime.Now < end) { Application.DoEvents(); System.Threading.Thread.Sleep(20); }
        }

        /// <summary>Calls a form's private event handler as its control's event would.</summary>
        public static void Raise(object form, string handler, EventArgs e = null) =>
            form.GetType().GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance)
                .Invoke(form, new object[] { form, e ?? EventArgs.Empty });

        /// <summary>
        /// Runs the static method type.method of this assembly in a child process, in dir, and
        /// returns its exit code and what it printed.
        /// </summary>
        public static (int Code, string Output) RunInChild(Type type, string method, string dir = ".")
        {
            var start = new ProcessStartInfo("mono", $"\"{new Uri(typeof(Ui).Assembly.CodeBase).LocalPath}\" {type.FullName} {method}")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
                WorkingDirectory = dir,
            };
            using (var child = Process.Start(start))
            {
                var output = child.StandardOutput.ReadToEnd();
                child.WaitForExit();
                return (child.ExitCode, output);
            }
        }

        [STAThread]
        public static void Main(string[] args) =>
            typeof(Ui).Assembly.GetType(args[0]).GetMethod(args[1]).Invoke(null, null);
    }
}
