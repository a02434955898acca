/*
 * These tests drive the service configuration window end to end against a registry that TestBase
 * empties before each test. Each test seeds values with SetValue, opens the form through
 * OpenMainForm, works its grid, text boxes or buttons, and then checks the registry with GetValue
 * or checks the state of the controls. Any message box an action raises is recorded and answered
 * through Answering, so the assertions can compare the recorded texts. Outside programs are
 * replaced by shell scripts in a fresh folder, and WaitFor polls for the files those scripts
 * write. The last test calls modEncryption directly, without a form.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Galtarix.Shared;
using ServiceConfiguration;
using Xunit;

namespace ServiceConfiguration.Tests
{
    public class MainFormTests : TestBase
    {
        [Fact]
        public void Start_ShowsWindowTitledWithOemProductNameInRegisteredCulture()
        {
            // ProductName under the server key feeds the window title, while Culture is read one
            // level up, under the version key.
            SetValue(ServerKey, "ProductName", "Acme");
            SetValue(@"SOFTWARE\Galtarix\Transformation\4.0", "Culture", "de-DE");
            CultureInfo uiCulture = Thread.CurrentThread.CurrentUICulture;
            string title = null;
            CultureInfo shownCulture = null;
            // A Windows Forms timer ticks on the UI thread inside the message loop that
            // Program.Main runs. Until MainForm is open each tick returns early and the timer
            // keeps polling. Closing the form lets Main, and so Invoke, return.
            System.Windows.Forms.Timer closer = new System.Windows.Forms.Timer { Interval = 200 };
            closer.Tick += (sender, e) =>
            {
                Form main = Application.OpenForms.OfType<MainForm>().FirstOrDefault();
                if (main == null)
                    return;
                title = main.Text;
                shownCulture = Thread.CurrentThread.CurrentUICulture;
                closer.Stop();
                main.Close();
            };
            closer.Start();
            try
            {
                // Program.Main is non-public, so it is reached by reflection. The call blocks
                // until the timer closes the window.
                typeof(MainForm).Assembly.GetType("ServiceConfiguration.Program")
                    .GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static).Invoke(null, null);
            }
            finally
            {
                closer.Dispose();
                // Main switches the thread's UI culture, so the culture is restored in finally to
                // keep later tests running in the runner's own culture.
                Thread.CurrentThread.CurrentUICulture = uiCulture;
            }

            Assert.Equal("Acme - Server Service Configuration", title);
            // shownCulture was captured inside a tick while Main was still running, so it is the
            // culture Main applied.
            Assert.Equal("de-DE", shownCulture.Name);
        }

        [Fact]
        public void SettingsGrid_ShowsRegistryValues_EditEnablesApplyAndMarksBothServices()
        {
            SetValue(ServerKey, "ServiceLanguage", "en-US");
            SetValue(ServerKey, "SnapShotPath", "/srv/snapshots");
            MainForm form = OpenMainForm();
            PropertyGrid grid = Grid(form);

            // SelectedGridItem is a single row; climbing to the root lets Descendants reach every
            // row in every category.
            GridItem root = grid.SelectedGridItem;
            while (root.Parent != null)
                root = root.Parent;
            // Only property rows carry a PropertyDescriptor, so category rows drop out and the map
            // holds label to shown value.
            Dictionary<string, object> shown = Descendants(root).Where(item => item.PropertyDescriptor != null)
                .ToDictionary(item => item.Label, item => item.Value);
            Assert.Equal("en-US", shown["ServiceLanguage"]);
            Assert.Equal("/srv/snapshots", shown["SnapShotPath"]);
            // The account name and password must not appear in the grid; the logon tests reach
            // them through the text boxes.
            Assert.False(shown.ContainsKey("UserName") || shown.ContainsKey("Password"));
            Assert.False(form.btnApply.Enabled);

            // Setting the value through its property descriptor, as an edit in the grid would,
            // must be enough to enable Apply.
            TypeDescriptor.GetProperties(grid.SelectedObject)["ServiceLanguage"].SetValue(grid.SelectedObject, "fr-FR");
            Assert.True(form.btnApply.Enabled);

            // Apply writes the value, disables itself, enables Restart and puts the restart notice
            // in the status bar.
            form.btnApply.PerformClick();
            Assert.Equal("fr-FR", GetValue(ServerKey, "ServiceLanguage"));
            Assert.False(form.btnApply.Enabled);
            Assert.True(form.btnRestart.Enabled);
            Assert.Equal(MainForm_lng.Msg_RestartServices, form.stbStatus.Text);
        }

        [Fact]
        public void Logon_ShowsStoredAccountDecrypted_OkCommitsNewPasswordEncrypted()
        {
            // Commit stores the account under the server key, and PasswordAC must hold something
            // other than the plain text.
            Configuration stored = new Configuration { UserName = "bob", Password = "s3cret" };
            stored.Commit();
            Assert.NotEqual("s3cret", GetValue(ServerKey, "PasswordAC"));
            // The form shows the decrypted password in both the password box and the confirmation
            // box.
            MainForm form = OpenMainForm();
            Assert.Equal("bob", form.txtUsernameAC.Text);
            Assert.Equal("s3cret", form.txtPasswordAC.Text);
            Assert.Equal("s3cret", form.txtConfirmPasswordAC.Text);

            form.txtPasswordAC.Text = "n3w";
            form.txtConfirmPasswordAC.Text = "n3w";
            // OK commits, shows exactly one message about restarting manually, and hides the form.
            // A new Configuration reads the stored value back decrypted.
            List<string> messages = Answering(DialogResult.OK, () => form.btnOK.PerformClick());

            Assert.Equal("n3w", new Configuration().Password);
            Assert.Equal("bob", GetValue(ServerKey, "Username"));
            Assert.Contains(MainForm_lng.Msg_RestartManually, Assert.Single(messages));
            Assert.False(form.Visible);
        }

        [Fact]
        public void Logon_ApplyRefusesUnconfirmedPasswordAndPasswordWithoutUserName()
        {
            MainForm form = OpenMainForm();
            form.txtUsernameAC.Text = "bob";
            form.txtPasswordAC.Text = "one";
            form.txtConfirmPasswordAC.Text = "two";
            // The first Apply has a mismatched confirmation. The second has a matching
            // confirmation but an empty user name, so each refusal is tested on its own.
            List<string> mismatch = Answering(DialogResult.OK, () => form.btnApply.PerformClick());

            form.txtUsernameAC.Text = "";
            form.txtConfirmPasswordAC.Text = "one";
            List<string> noUser = Answering(DialogResult.OK, () => form.btnApply.PerformClick());

            Assert.Equal(string.Format(MainForm_lng.Msg_PasswordsNotIdenticalAC, Galtarix.Capture.BatchDef.AscentInfo.AppTitleWithoutVersion), Assert.Single(mismatch));
            Assert.Equal(string.Format(MainForm_lng.Msg_UsernameCannotBeEmpty, Galtarix.Capture.BatchDef.AscentInfo.AppTitleWithoutVersion), Assert.Single(noUser));
            // Neither refused Apply writes a password, Apply stays enabled and Restart stays
            // disabled.
            Assert.Null(GetValue(ServerKey, "PasswordAC"));
            Assert.True(form.btnApply.Enabled);
            Assert.False(form.btnRestart.Enabled);
        }

        [Fact]
        public void Restart_StopsAndStartsMarkedServices_ReportsServiceThatCannotStart()
        {
            // Each service is described by values under its Services key: ObjectName is the
            // account the form shows and Status is its state. Start set to 4 makes the knowledge
            // base service fail to start.
            SetValue(ServicesKey + Service.SchedulerServiceName, "ObjectName", @".\svcuser");
            SetValue(ServicesKey + Service.SchedulerServiceName, "Status", "Stopped");
            SetValue(ServicesKey + Service.KnowledgeBaseModuleServiceName, "ObjectName", "LocalSystem");
            SetValue(ServicesKey + Service.KnowledgeBaseModuleServiceName, "Status", "Running");
            SetValue(ServicesKey + Service.KnowledgeBaseModuleServiceName, "Start", 4); // disabled
            MainForm form = OpenMainForm();
            Assert.Equal(@".\svcuser", form.lblAccountSchedulerServiceName.Text);
            Assert.Equal("LocalSystem", form.lblAccountKBLearningServiceName.Text);

            // Changing a setting and applying marks both services, so Restart acts on both.
            Configuration configuration = (Configuration)Grid(form).SelectedObject;
            configuration.ServiceLanguage = "de-DE";
            form.btnApply.PerformClick();
            List<string> messages = Answering(DialogResult.OK, () => form.btnRestart.PerformClick());

            Assert.Equal("Running", GetValue(ServicesKey + Service.SchedulerServiceName, "Status"));
            Assert.Equal("Stopped", GetValue(ServicesKey + Service.KnowledgeBaseModuleServiceName, "Status"));
            // Formatting with an empty detail gives the message prefix, and StartsWith accepts
            // whatever detail follows it.
            Assert.StartsWith(string.Format(Properties.Resources.Error_ServiceCannotBeStarted, Properties.Resources.AC_KBServiceDisplayName, ""), Assert.Single(messages));
            Assert.False(form.btnRestart.Enabled);
            Assert.Equal(MainForm_lng.Ready, form.stbStatus.Text);
        }

        [Fact]
        public void ServicesButton_StartsServicesConsoleFromWorkingFolder()
        {
            string folder = NewFolder();
            // The script named services.msc takes the console's place and, when run, creates a
            // file named started next to itself.
            WriteScript(Path.Combine(folder, "services.msc"), "touch \"$(dirname \"$0\")/started\"");
            MainForm form = OpenMainForm();
            string workingFolder = Environment.CurrentDirectory;
            try
            {
                // The button starts services.msc from the current folder, so the folder is changed
                // only for the click and restored in finally.
                Environment.CurrentDirectory = folder;
                form.btnServices.PerformClick();
            }
            finally
            {
                Environment.CurrentDirectory = workingFolder;
            }

            // The script runs in its own process, so WaitFor polls for up to 10 seconds before the
            // assertion.
            WaitFor(() => File.Exists(Path.Combine(folder, "started")));
            Assert.True(File.Exists(Path.Combine(folder, "started")));
        }

        [Fact]
        public void Help_F1OpensPageUnderWebOrFolderRoot_ButtonWithoutRootShowsMessage()
        {
            string folder = NewFolder();
            string opened = Path.Combine(folder, "opened");
            // The xdg-open script, put first on PATH, writes the address it receives into the file
            // opened.
            WriteScript(Path.Combine(folder, "xdg-open"), "echo \"$1\" > \"" + opened + "\"");
            Environment.SetEnvironmentVariable("PATH", folder + ":" + Environment.GetEnvironmentVariable("PATH"));
            MainForm form = OpenMainForm();
            string helpKey = Galtarix.Mailroom.Common.modMain.GetWebHelpRegistryPath(Oemization.Instance.RegistrySection);
            // F1 is simulated by invoking the protected OnKeyDown with a KeyEventArgs, without
            // real keyboard input.
            Action pressF1 = () => typeof(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { new KeyEventArgs(Keys.F1) });

            // With no HelpRootPath the Help button shows one message that names the missing value.
            List<string> noRoot = Answering(DialogResult.OK, () => form.btnHelp.PerformClick());
            SetValue(helpKey, "HelpRootPath", "http://help.example/");
            List<string> f1 = Answering(DialogResult.OK, pressF1);

            Assert.Contains("HelpRootPath", Assert.Single(noRoot));
            // Once a root is set, F1 shows no message and opens the root followed by
            // Server/index.htm#4.
            Assert.Empty(f1);
            WaitFor(() => File.Exists(opened));
            Assert.Equal("http://help.example/Server/index.htm#4", File.ReadAllText(opened).Trim());

            // The old output is deleted so the second WaitFor waits for the new run, not the
            // earlier file.
            File.Delete(opened);
            SetValue(helpKey, "HelpRootPath", folder + "/help files");
            Answering(DialogResult.OK, pressF1);
            WaitFor(() => File.Exists(opened));
            Assert.Equal("file://" + folder + "/help%20files/Server/index.htm#4", File.ReadAllText(opened).Trim());
        }

        [Fact]
        public void Close_WithUnsavedChangesAsksFirst_CancelKeepsWindow()
        {
            MainForm form = OpenMainForm();
            // A typed user name is enough to count as an unsaved change.
            form.txtUsernameAC.Text = "bob";

            // Cancel on the question keeps the window open. OK closes it without saving, so no
            // Username is written.
            List<string> cancelled = Answering(DialogResult.Cancel, form.Close);
            Assert.True(form.Visible);
            List<string> confirmed = Answering(DialogResult.OK, form.Close);

            Assert.Equal(MainForm_lng.Msg_CancelChanges, Assert.Single(cancelled));
            Assert.Single(confirmed);
            Assert.False(form.Visible);
            Assert.Null(GetValue(ServerKey, "Username"));
        }

        [Fact]
        public void Encryption_RoundTripsStoredPassword_ReportsUndecryptableText()
        {
            string text = "pässword";
            string error = "Encryption Failed.";
            Assert.True(modEncryption.Encrypt(ref text, "key", 0, ref error));
            string again = "pässword";
            // Encrypting the same text with the same key and the same third argument gives
            // identical output, which is what the equality with text checks.
            modEncryption.Encrypt(ref again, "key", 0, ref error);
            Assert.NotEqual("pässword", text);
            Assert.Equal(text, again);
            Assert.True(modEncryption.Decrypt(ref text, "key", ref error));
            Assert.Equal("pässword", text);

            // Input that is not base64 makes Decrypt return false, leave the text unchanged and
            // keep the error's given start.
            string broken = "not base64!";
            error = "Decryption Failed.";
            Assert.False(modEncryption.Decrypt(ref broken, "key", ref error));
            Assert.Equal("not base64!", broken);
            Assert.StartsWith("Decryption Failed.", error);
        }

        /// <summary>
        /// Walks depth first and yields each item before its children; the starting item itself is
        /// not returned.
        /// </summary>
        private static IEnumerable<GridItem> Descendants(GridItem item)
        {
            foreach (GridItem child in item.GridItems)
            {
                yield return child;
                foreach (GridItem grandChild in Descendants(child))
                    yield return grandChild;
            }
        }
    }
}
