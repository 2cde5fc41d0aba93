using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace PingSweeperTests
{
    /// <summary>
    /// What tests/Shared (VB) gives the VB parts, for this C# part: calling a form's handlers as
    /// the user's actions do, answering modal dialogs, and pumping the UI thread while work runs.
    /// </summary>
    static class Ui
    {
        public static object Call(object target, string name, params object[] args)
        {
            var m = target.GetType().GetMethods(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic)
                .First(x => x.Name == name && x.GetParameters().Length == args.Length);
            try { return m.Invoke(target, args); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        public static void Click(object form, string handler) => Call(form, handler, null, EventArgs.Empty);

        /// <summary>Pumps the UI thread until the condition holds (false after the timeout).</summary>
        public static bool Until(Func<bool> done, int seconds = 30)
        {
            var end = DateTime.Now.AddSeconds(seconds);
            while (!done() && DateTime.Now < end)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(20);
            }
            return done();
        }
    }

    /// <summary>Closes each modal dialog that opens with the next answer and keeps its texts.</summary>
    sealed class Dialogs : IDisposable
    {
        readonly Queue<DialogResult> answers;
        readonly Timer timer = new Timer { Interval = 50 };
        readonly HashSet<Form> known = new HashSet<Form>(Application.OpenForms.Cast<Form>());
        public readonly List<string> Seen = new List<string>();
        /// <summary>Answers a dialog in the test's own way (instead of closing it with the next answer).</summary>
        public Action<Form> Answer;

        public Dialogs(params DialogResult[] answers)
        {
            this.answers = new Queue<DialogResult>(answers);
            timer.Tick += (s, e) =>
            {
                foreach (var f in Application.OpenForms.Cast<Form>().ToList())
                {
                    if (known.Contains(f) || !f.Modal) continue;
                    known.Add(f);
                    Seen.Add(f.Text + ": " + TextOf(f));
                    if (Answer != null) { Answer(f); continue; }
                    f.DialogResult = this.answers.Count > 0 ? this.answers.Dequeue() : DialogResult.OK;
                    f.Close();
                }
            };
            timer.Start();
        }

        public static IEnumerable<Control> All(Control c) => c.Controls.Cast<Control>().SelectMany(x => new[] { x }.Concat(All(x)));

        /// <summary>Types a file name into a file dialog and presses its Save/Open button.</summary>
        public static void Save(Form dialog, string file)
        {
            All(dialog).OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = file;
            All(dialog).OfType<Button>().First(b => b.Text.Replace("&", "") == "Save").PerformClick();
        }

        static string TextOf(Control c) =>
            string.Join(" ", c.Controls.Cast<Control>().Select(x => (x.Text + " " + TextOf(x)).Trim()).Where(t => t != ""));

        public void Dispose() { timer.Stop(); timer.Dispose(); }
    }
}
