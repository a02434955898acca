/*
 * Drives a dialog that edits server settings through a property grid and separate logon text
 * boxes, saves them, and restarts the affected Windows services. Any change raised by the
 * Configuration object flags the scheduler service for restart, and a ServiceLanguage change also
 * flags the KB learning service. These flags only matter once SaveSettings has committed and set
 * _needsRestart. UpdateControls recomputes the Apply and Restart buttons and the status bar from
 * the flags and the modified state, and it runs after each change, save and restart. The
 * _initializing flag keeps the text box handlers from writing back while OnLoad fills them.
 */
using Galtarix.Mailroom.Common;
using Galtarix.Shared;
using Galtarix.Transformation.Shared;
using Galtarix.Transformation.Shared.Registry;
using Galtarix.Transformation.Shared.WindowsForms;
using System;
using System.Diagnostics;
using System.Linq.Expressions;
using System.Windows.Forms;
using ServiceConfiguration.Properties;
using Galtarix.Capture.BatchDef;

namespace ServiceConfiguration
{
    /// <summary>
    /// Main form of the application.
    /// </summary>
    public partial class MainForm : Form
    {
        private const int HelpId = 4;
        private const string WebHelpModuleName = "Server";
        private const string RegHelpRootPath = "HelpRootPath";

        /// <summary>
        /// Shared with the property grid, so grid edits and text box edits land in this one object
        /// and raise the same PropertyChanged handler.
        /// </summary>
        private readonly Configuration _configuration;
        /// <summary>
        /// Set after a successful commit and cleared after a restart; the two flags below say which
        /// services it applies to.
        /// </summary>
        private bool _needsRestart;
        private bool _restartServerScheduler;
        private bool _restartKblService;

        private bool _initializing;

        /// <summary>
        /// Initializes a new instance of the <see cref="MainForm"/> class.
        /// </summary>
        public MainForm()
        {
            _configuration = new Configuration();
            _configuration.PropertyChanged += (sender, args) =>
            {
                _restartServerScheduler = true;

                // Additionally some settings requires a restart also of KBLearning service
                Expression<Func<string>> serviceLanguage = () => _configuration.ServiceLanguage;
                // Takes the member name from the lambda's body, giving "ServiceLanguage" without a
                // string literal, so a rename keeps this check in step.
                if (args.PropertyName == ((MemberExpression)serviceLanguage.Body).Member.Name)
                {
                    _restartKblService = true;
                }

                // Refreshes buttons and status on every edit, so Apply becomes enabled as soon as
                // anything is modified.
                UpdateControls();
            };

            InitializeComponent();
            _propertyGrid.SelectedObject = _configuration;
        }

        #region Event handler

        private void OnActivated(object sender, EventArgs e)
        {
            // Runs on every activation, so account changes made in the Services console show up
            // when the user switches back to this form.
            InitializeServiceAccounts();
        }

        private void OnLoad(object sender, EventArgs e)
        {
            Text = string.Format("{0} - {1}", Oemization.Instance.ProductName, MainForm_lng.MainFormCaption);
            gpbLogonAC.Text = string.Format(MainForm_lng.GroupHeader_LogonCapture, AscentInfo.AppTitleWithoutVersion);

            // Suppresses the TextChanged handlers so copying stored values into the text boxes is
            // not recorded as an edit.
            _initializing = true;
            try
            {
                InitializeLogonAcControls();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, Oemization.Instance.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

            // Reset after the catch as well, so a failed load still leaves the text boxes live for
            // editing.
            _initializing = false;
            UpdateControls();
        }

        private void InitializeLogonAcControls()
        {
            txtUsernameAC.Text = _configuration.UserName;
            txtPasswordAC.Text = _configuration.Password;
            // Filled with the same value so ValidateSettings passes when only the user name is
            // edited.
            txtConfirmPasswordAC.Text = txtPasswordAC.Text;
        }

        private void OnFormClosing(object sender, FormClosingEventArgs e)
        {
            // System shutdown, Application.Exit and Task Manager closes skip the prompt and
            // discard unsaved edits.
            if (e.CloseReason == CloseReason.WindowsShutDown ||
                e.CloseReason == CloseReason.ApplicationExitCall ||
                e.CloseReason == CloseReason.TaskManagerClosing)
            {
                return;
            }

            // Answering Cancel on the prompt keeps the form open with its edits intact.
            if (IsModified && (MessageBox.Show(MainForm_lng.Msg_CancelChanges,
                Oemization.Instance.ProductName,
                MessageBoxButtons.OKCancel,
                MessageBoxIcon.Question) == DialogResult.Cancel))
            {
                e.Cancel = true;
            }
        }

        private void OnKeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.F1)
            {
                InternalShowHelp();
            }
        }

        private void OnRestartButtonClick(object sender, EventArgs e)
        {
            RestartServices();
        }

        private void OnServicesButtonClick(object sender, EventArgs e)
        {
            Process.Start(new ProcessStartInfo("services.msc"));
        }

        private void OnApplyButtonClick(object sender, EventArgs e)
        {
            SaveSettings();
            UpdateControls();
        }

        public void OnOkButtonClick(object sender, EventArgs oEvent)
        {
            SaveSettings();

            // No service is restarted here; the message only names the flagged services and
            // appends the manual-restart text.
            if (_needsRestart)
            {
                if (_restartServerScheduler || _restartKblService)
                {
                    string strMsgOnOk = GetRestartText(string.Format(MainForm_lng.Msg_RestartService, MainForm_lng.SchedulerServiceName),
                                                      string.Format(MainForm_lng.Msg_RestartService, MainForm_lng.KBLearningServiceName),
                                                      MainForm_lng.Msg_RestartServices);
                    strMsgOnOk = strMsgOnOk + Environment.NewLine + MainForm_lng.Msg_RestartManually;

                    MessageBox.Show(strMsgOnOk,
                                    Oemization.Instance.ProductName,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Asterisk);
                }
            }
            // Close runs even when SaveSettings rejected the input; the configuration is then
            // still modified, so OnFormClosing asks before discarding it.
            Close();
        }

        private void OnCancelButtonClick(object sender, EventArgs e)
        {
            Close();
        }

        private void OnHelpButtonClick(object sender, EventArgs e)
        {
            InternalShowHelp();
        }

        private static void InternalShowHelp()
        {
            modHelp.ShowWebHelp(HelpId, WebHelpModuleName, modMain.GetWebHelpRegistryPath(Oemization.Instance.RegistrySection),
                                RegHelpRootPath, Oemization.Instance.ProductName);
        }

        private void OnUsernameAcTextChanged(object sender, EventArgs e)
        {
            if (_initializing)
            {
                return;
            }

            // Each keystroke writes straight into the configuration, which raises PropertyChanged
            // and so flags a scheduler restart.
            _configuration.UserName = txtUsernameAC.Text;
        }

        private void OnPasswordAcTextChanged(object sender, EventArgs e)
        {
            if (_initializing)
            {
                return;
            }

            // The setter encrypts the text at once; the confirm box is only compared at save time.
            _configuration.Password = txtPasswordAC.Text;
        }

        #endregion Event handler

        private bool IsModified
        {
            get
            {
                return HasModifiedServerSchedulerSettings || HasModifiedKblServiceSettings;
            }
        }

        private bool HasModifiedServerSchedulerSettings
        {
            get
            {
                return _configuration.Modified;
            }
        }

        private bool HasModifiedKblServiceSettings
        {
            get
            {
                return _configuration.IsModified(() => _configuration.ServiceLanguage);
            }
        }

        private void UpdateControls()
        {
            // buttons
            btnApply.Enabled = IsModified;
            // Restart stays disabled until a save has happened and at least one service is
            // flagged.
            btnRestart.Enabled = _needsRestart &&
                                 (_restartServerScheduler || _restartKblService);

            // status
            UpdateStatusBar();
        }

        /// <summary>
        /// Chooses text by priority: a restart in progress, then a pending restart, otherwise the
        /// ready message.
        /// </summary>
        private void UpdateStatusBar(bool inRestart = false)
        {
            string strMessage = MainForm_lng.Ready;
            if (inRestart)
            {
                // service(s) being restarted
                strMessage = GetRestartText(string.Format(MainForm_lng.ServiceIsRestarted, MainForm_lng.SchedulerServiceName),
                                                  string.Format(MainForm_lng.ServiceIsRestarted, MainForm_lng.KBLearningServiceName),
                                                  MainForm_lng.ServicesAreRestarted);
            }
            else if (_needsRestart)
            {
                // retart service(s) pending
                if (_restartServerScheduler || _restartKblService)
                {
                    strMessage = GetRestartText(string.Format(MainForm_lng.Msg_RestartService,
                                                                    MainForm_lng.SchedulerServiceName),
                                                      string.Format(MainForm_lng.Msg_RestartService,
                                                                    MainForm_lng.KBLearningServiceName),
                                                      MainForm_lng.Msg_RestartServices);
                }
            }
            stbStatus.Text = strMessage;
        }

        private void RestartServices()
        {
            // Disabled first; the UpdateControls call at the end decides whether it is enabled
            // again.
            btnRestart.Enabled = false;
            if (_restartServerScheduler || _restartKblService)
            {
                Cursor cCursor = Cursor;
                Cursor = Cursors.WaitCursor;

                UpdateStatusBar(true); // inRestart

                if (_restartServerScheduler)
                {
                    // Repaints now so the restarting text shows before the blocking stop and start
                    // calls run on the UI thread.
                    Refresh();
                    // Start is attempted only when the stop reported success; otherwise the
                    // service is left as it was.
                    if (Service.StopSchedulerService())
                    {
                        Service.StartSchedulerService();
                    }
                }

                if (_restartKblService)
                {
                    Refresh();
                    if (Service.StopKblService())
                    {
                        Service.StartKblService();
                    }
                }

                // Flags are cleared whatever the stop and start calls returned, so a failed
                // restart is no longer shown as pending.
                _needsRestart = false;
                _restartServerScheduler = false;
                _restartKblService = false;
                Cursor = cCursor;
            }
            UpdateControls();

        }

        private void SaveSettings()
        {
            // An invalid entry leaves the configuration uncommitted and _needsRestart unchanged.
            if (ValidateSettings())
            {
                _configuration.Commit();
                // Set on every valid save, even one with no pending edits; the restart flags
                // decide whether a restart is actually offered.
                _needsRestart = true;
            }
        }

        private bool ValidateSettings()
        {
            // Checks the text boxes rather than the configuration, which holds no confirmation
            // value.
            if (txtPasswordAC.Text != txtConfirmPasswordAC.Text)
            {
                MessageBox.Show(string.Format(MainForm_lng.Msg_PasswordsNotIdenticalAC, AscentInfo.AppTitleWithoutVersion),
                    Oemization.Instance.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }

            // A blank user name is allowed only with a blank password: user "" with password "x"
            // fails, while "" with "" passes.
            if (string.IsNullOrEmpty(txtUsernameAC.Text) && !string.IsNullOrEmpty(txtPasswordAC.Text))
            {
                MessageBox.Show(string.Format(MainForm_lng.Msg_UsernameCannotBeEmpty, AscentInfo.AppTitleWithoutVersion),
                    Oemization.Instance.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
            return true;
        }

        private void InitializeServiceAccounts()
        {
            // Reads the service's ObjectName registry value, the account it logs on as, and shows
            // an empty label if the value is absent.
            lblAccountSchedulerServiceName.Text = RegistryAccessor.Instance.GetValue<string>(eRegistryRoot.HklmWin64,
                    @"SYSTEM\CurrentControlSet\Services\" + Service.SchedulerServiceName, "ObjectName", string.Empty);

            lblAccountKBLearningServiceName.Text = RegistryAccessor.Instance.GetValue<string>(eRegistryRoot.HklmWin64,
                  @"SYSTEM\CurrentControlSet\Services\" + Service.KnowledgeBaseModuleServiceName, "ObjectName", string.Empty);
        }

        /// <summary>
        /// Returns text1 for scheduler only, text2 for KB learning only, text3 for both, and an
        /// empty string when neither is flagged.
        /// </summary>
        private string GetRestartText(string text1, string text2, string text3)
        {
            if (_restartServerScheduler && !_restartKblService)
            {
                return text1;
            }

            if (!_restartServerScheduler && _restartKblService)
            {
                return text2;
            }

            if (_restartServerScheduler)
            {
                // both
                return text3;
            }

            return string.Empty;
        }
    }
}
