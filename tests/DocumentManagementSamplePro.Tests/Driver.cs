using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DocumentManagementSamplePro.Tests
{
    /// <summary>
    /// Drives the program as a user does: its forms run on one UI thread, buttons are clicked, and
    /// each dialog the program shows is answered by the handler a test gave for it.
    /// </summary>
    public static class Driver
    {
        private static readonly BlockingCollection<Action> Work = new BlockingCollection<Action>();
        private static readonly List<KeyValuePair<string, Action<Form>>> Answers = new List<KeyValuePair<string, Action<Form>>>();
        private static readonly HashSet<Form> Answered = new HashSet<Form>();
        private static readonly List<string> Unexpected = new List<string>();

        static Driver()
        {
            var thread = new Thread(() =>
            {
                var timer = new System.Windows.Forms.Timer { Interval = 100 };
                timer.Tick += (s, e) => AnswerDialogs();
                timer.Start();
                foreach (Action action in Work.GetConsumingEnumerable())
                    action();
            });
            thread.IsBackground = true;
            thread.SetApartmentState(ApartmentState.STA);
            thread.Start();
        }

        /// <summary>
        /// Runs f on the UI thread and fails with any dialog that nothing answered.
        /// </summary>
        public static T Run<T>(Func<T> f)
        {
            T result = default(T);
            Exception error = null;
            var done = new ManualResetEventSlim();
            Work.Add(() =>
            {
                try { result = f(); }
                catch (Exception e) { error = e; }
                finally { done.Set(); }
            });
            Assert.True(done.Wait(TimeSpan.FromMinutes(2)), "the program did not return");
            if (error != null)
                throw new Exception(error.Message, error);
            lock (Answers)
            {
                string unexpected = string.Join(", ", Unexpected);
                Unexpected.Clear();
                Answers.Clear();
                Assert.True(unexpected.Length == 0, "unanswered dialog: " + unexpected);
            }
            return result;
        }

        public static void Run(Action action)
        {
            Run<object>(() => { action(); return null; });
        }

        /// <summary>
        /// Answers the next dialog whose form type has this name.
        /// </summary>
        public static void Answer(string formType, Action<Form> handler)
        {
            lock (Answers)
                Answers.Add(new KeyValuePair<string, Action<Form>>(formType, handler));
        }

        private static void AnswerDialogs()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f.Visible).ToList())
            {
                if (Answered.Contains(form))
                    continue;
                Answered.Add(form);
                Action<Form> handler = null;
                lock (Answers)
                {
                    int i = Answers.FindIndex(a => a.Key == form.GetType().Name);
                    if (i >= 0)
                    {
                        handler = Answers[i].Value;
                        Answers.RemoveAt(i);
                    }
                    else
                        Unexpected.Add(form.GetType().Name + " " + form.Text);
                }
                if (handler != null)
                    handler(form);
                else
                    form.Close();
            }
        }

        /// <summary>
        /// The licence dialog's answer: OK with a key, or Cancel when key is null.
        /// </summary>
        public static void AnswerLicence(string key)
        {
            Answer("frmLic", f =>
            {
                if (key == null)
                    Button(f, "btnCancel").PerformClick();
                else
                {
                    Find<TextBox>(f, "edtLicKey").Text = key;
                    Button(f, "btnOK").PerformClick();
                }
            });
        }

        /// <summary>
        /// Starts the program's main window, answering its licence dialog with Cancel.
        /// </summary>
        public static Form Start(string key = null)
        {
            return Run(() =>
            {
                AnswerLicence(key);
                var form = new Document_Management_Sample_Pro.frmMain();
                form.Show();
                Application.DoEvents();
                return (Form)form;
            });
        }

        /// <summary>
        /// Starts the program, clicks its buttons in turn with Output.pdf removed, and closes it.
        /// </summary>
        public static void Job(params string[] buttons)
        {
            System.IO.File.Delete("Output.pdf");
            Form form = Start();
            Run(() =>
            {
                foreach (string button in buttons)
                    Click(form, button);
                form.Close();
                form.Dispose();
            });
        }

        /// <summary>
        /// Clicks a button of the form, on the tab page that holds it.
        /// </summary>
        public static void Click(Form form, string name)
        {
            Button button = Button(form, name);
            for (Control c = button.Parent; c != null; c = c.Parent)
                if (c is TabPage page)
                    ((TabControl)page.Parent).SelectedTab = page;
            Application.DoEvents();
            button.PerformClick();
        }

        public static T Find<T>(Control parent, string name) where T : Control
        {
            return (T)parent.Controls.Find(name, true).Single();
        }

        public static Button Button(Control parent, string name)
        {
            return Find<Button>(parent, name);
        }

        /// <summary>
        /// The text of a message box, which Mono draws itself.
        /// </summary>
        public static string MessageText(Form box)
        {
            return (string)box.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(box);
        }
    }
}
