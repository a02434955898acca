/*
 * Shared base for the configuration form tests. It points Mono's registry into a work folder,
 * clears the product and service keys before each test, and offers helpers for registry values,
 * opening the form, answering message boxes, writing scripts and waiting on them. Parallel
 * execution is turned off for the assembly because the tests share the registry, the current
 * folder, environment variables and the open forms of one process.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.Win32;
using ServiceConfiguration;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ServiceConfiguration.Tests
{
    /// <summary>
    /// Points Mono's HKLM at a temporary folder (MONO_REGISTRY_PATH) and empties the keys the
    /// program uses before every test.
    /// </summary>
    public abstract class TestBase : IDisposable
    {
        internal const string ServerKey = @"SOFTWARE\Galtarix\Transformation\4.0\Server";
        internal const string ServicesKey = @"SYSTEM\CurrentControlSet\Services\";
        /// <summary>
        /// The work folder lies under the test binaries and is deleted once per run, so folders
        /// from NewFolder and the registry from earlier runs are gone.
        /// </summary>
        private static readonly string WorkFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "work");
        private readonly List<Form> _forms = new List<Form>();

        /// <summary>
        /// The static constructor runs before the first instance constructor touches
        /// Registry.LocalMachine, so MONO_REGISTRY_PATH is already set when the registry is first
        /// used.
        /// </summary>
        static TestBase()
        {
            if (Directory.Exists(WorkFolder))
                Directory.Delete(WorkFolder, true);
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(WorkFolder, "registry"));
        }

        protected TestBase()
        {
            // Passing false tolerates a missing tree, as on the first test of a run.
            Registry.LocalMachine.DeleteSubKeyTree(@"SOFTWARE\Galtarix", false);
            Registry.LocalMachine.DeleteSubKeyTree(@"SYSTEM\CurrentControlSet", false);
            // The Oemization instance is created again after the keys are cleared, once per test.
            Oemization.CreateInstance();
        }

        internal static string NewFolder()
        {
            // A GUID name gives each call its own folder inside the work folder.
            return Directory.CreateDirectory(Path.Combine(WorkFolder, Guid.NewGuid().ToString("N"))).FullName;
        }

        internal static void SetValue(string path, string name, object value)
        {
            // CreateSubKey also creates any missing keys along the path.
            using (RegistryKey key = Registry.LocalMachine.CreateSubKey(path))
                key.SetValue(name, value);
        }

        internal static object GetValue(string path, string name)
        {
            // Returns null when the key is missing; a missing value within the key also gives
            // null.
            using (RegistryKey key = Registry.LocalMachine.OpenSubKey(path))
                return key == null ? null : key.GetValue(name);
        }

        /// <summary>
        /// Shows the main form and activates it, as the window manager does.
        /// </summary>
        internal MainForm OpenMainForm()
        {
            MainForm form = new MainForm();
            // The form is tracked so Dispose can dispose it after the test.
            _forms.Add(form);
            form.Show();
            // Nothing activates the window under test, so the protected OnActivated is raised by
            // reflection.
            typeof(Form).GetMethod("OnActivated", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { EventArgs.Empty });
            // Pumps pending messages so showing and activation are handled before the test reads
            // the controls.
            Application.DoEvents();
            return form;
        }

        internal static PropertyGrid Grid(MainForm form)
        {
            // Searches child controls recursively; Single throws if none or several match.
            return (PropertyGrid)form.Controls.Find("_propertyGrid", true).Single();
        }

        /// <summary>
        /// Runs <paramref name="action"/>; every message box it opens is recorded and answered with
        /// <paramref name="answer"/>.
        /// </summary>
        internal static List<string> Answering(DialogResult answer, Action action)
        {
            List<string> texts = new List<string>();
            // The timer only ticks while messages are pumped, which is inside the modal loop of a
            // box that action opens. Each tick reads the text of every open box from its private
            // msgbox_text field and sets DialogResult, which closes it. If no box opens, the list
            // is empty.
            Timer timer = new Timer { Interval = 100 };
            timer.Tick += (sender, e) =>
            {
                // ToArray takes a copy because answering closes forms while the collection is
                // being walked.
                foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToArray())
                {
                    texts.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
                    box.DialogResult = answer;
                }
            };
            timer.Start();
            try
            {
                action();
            }
            finally
            {
                timer.Dispose();
            }
            return texts;
        }

        /// <summary>
        /// Writes an executable shell script.
        /// </summary>
        internal static void WriteScript(string file, string body)
        {
            File.WriteAllText(file, "#!/bin/sh\n" + body + "\n");
            // Waiting for chmod makes the script executable before the caller runs it.
            System.Diagnostics.Process.Start("chmod", "+x \"" + file + "\"").WaitForExit();
        }

        internal static void WaitFor(Func<bool> condition)
        {
            // Returns once the condition holds or 10 seconds pass, without failing; callers assert
            // afterwards.
            DateTime end = DateTime.UtcNow.AddSeconds(10);
            while (!condition() && DateTime.UtcNow < end)
                System.Threading.Thread.Sleep(50);
        }

        public void Dispose()
        {
            foreach (Form form in _forms)
                form.Dispose();
        }
    }
}
