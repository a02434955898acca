/*
 * Hosts the browser in a child process and reports its state as Key=value lines on standard
 * output, which RunProgram parses; it also supplies reflection helpers for the in-process tests.
 * Main runs only when XDB_TEST_HOST is 1 and can switch licensing on before running the browser's
 * entry point. A 300 ms timer answers at most one message box per tick. On a tick with no box open
 * and a visible browser window, it prints that window's Describe output and closes the window,
 * which lets the entry point return.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Galtarix.Cascade.Image;
using Galtarix.Cascade.XDoc;
namespace XDocBrowser.Tests
{
    /// <summary>
    /// Helpers shared by the tests, and the child-process host: a test starts this exe with a
    /// command line of its own; it runs the browser's Program.Main, answers message boxes with OK,
    /// prints them and the window's state once the window is up, then closes the window.
    /// </summary>
    public static class TestHost
    {
        public static int Main(string[] args)
        {
            if (Environment.GetEnvironmentVariable("XDB_TEST_HOST") != "1")
            {
                // Without the variable that RunProgram sets, Main returns 1 and does not run the
                // browser.
                return 1;
            }
            if (Environment.GetEnvironmentVariable("XDB_TEST_LICENSED") == "1")
            {
                // Licensing has to be on before the entry point loads anything.
                LicenceOn();
            }
            Timer timer = new Timer { Interval = 300 };
            timer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToArray())
                {
                    if (IsMessageBox(f))
                    {
                        Console.WriteLine("Message=" + MessageText(f));
                        f.DialogResult = DialogResult.OK;
                        // Returning here means the window is described only on a later tick when
                        // no box is open.
                        return;
                    }
                }
                foreach (XDocBrowser b in Application.OpenForms.OfType<XDocBrowser>().Where(f => f.Visible).ToArray())
                {
                    // The timer is stopped before describing, so the state is printed at most
                    // once.
                    timer.Stop();
                    Console.WriteLine(Describe(b));
                    b.Close();
                }
            };
            timer.Start();
            // Blocks until the browser's entry point returns after its window is closed.
            typeof(XDocBrowser).Assembly.EntryPoint.Invoke(null, null);
            return 0;
        }

        /// <summary>
        /// The test's own switch of the Cascade stand-in to licensed.
        /// </summary>
        public static void LicenceOn()
        {
            CscXDocLicensing.Licensed = true;
            CscImageLicensing.Licensed = true;
        }

        public static T Get<T>(object o, string name)
        {
            // Reads a non-public instance field by name; a misspelt name makes GetField return
            // null and the call throw.
            return (T)o.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
        }

        public static bool IsMessageBox(Form f)
        {
            return f.GetType().Name == "MessageBoxForm";
        }

        public static string MessageText(Form f)
        {
            // Joins every non-null string field of the box with spaces and turns line breaks into
            // spaces, so "a\nb" becomes "a b" and each message fits on one output line.
            return string.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic | BindingFlags.Instance)
                .Where(fi => fi.FieldType == typeof(string)).Select(fi => (string)fi.GetValue(f)).Where(t => t != null))
                .Replace("\r", " ").Replace("\n", " ");
        }

        /// <summary>
        /// Runs act, answering every message box it raises; returns their texts.
        /// </summary>
        public static List<string> Answering(DialogResult answer, Action act)
        {
            List<string> texts = new List<string>();
            // Same scheme as the host timer, except that every open box is answered with the given
            // result on each tick; the timer is stopped and disposed even if act throws.
            Timer timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(IsMessageBox).ToArray())
                {
                    texts.Add(MessageText(f));
                    f.DialogResult = answer;
                }
            };
            timer.Start();
            try
            {
                act();
            }
            finally
            {
                timer.Stop();
                timer.Dispose();
            }
            return texts;
        }

        public static string Describe(XDocBrowser b)
        {
            // en gives "True" or "False" for the Enabled state of the named private tool strip
            // item.
            Func<string, string> en = n => Get<ToolStripItem>(b, n).Enabled.ToString();
            ToolStripComboBox docs = Get<ToolStripComboBox>(b, "tsddDocuments");
            ToolStripMenuItem mru = Get<ToolStripMenuItem>(b, "tsMRU");
            // Each part is a line of the form Key=value. Docs are joined with | and recent items
            // by their text, and SelectedDoc is -1 when nothing is selected.
            return "Title=" + b.Text + "\nPages=" + Get<ToolStripLabel>(b, "tslblPages").Text
                + "\nDocs=" + string.Join("|", docs.Items.Cast<object>()) + "\nSelectedDoc=" + docs.SelectedIndex
                + "\nMRU=" + string.Join("|", mru.DropDownItems.Cast<ToolStripItem>().Select(i => i.Text)) + "\nMRUEnabled=" + mru.Enabled
                + "\nNextPage=" + en("btnNextPage") + "\nPrevPage=" + en("btnPreviousPage") + "\nNextDoc=" + en("btnNextDoc")
                + "\nPrevDoc=" + en("btnPrevDoc") + "\nReload=" + en("btnReload") + "\nZoomIn=" + en("btnZoomIn")
                + "\nList=" + docs.Enabled;
        }
    }
}
