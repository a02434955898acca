/*
 * Holds the branding names that OEMInfo reads from the OEM settings file, and shows them in a
 * borderless splash form and an about message box. ShowSplash creates the splash form and keeps it
 * in a field until HideSplash closes and disposes it. Calling ShowSplash while a splash is showing
 * does nothing, and so does calling HideSplash when none is showing.
 */
using System.Diagnostics;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;

namespace Galtarix.OEM
{
    /// <summary>
    /// The branding OEMInfo loads: names from the OEM settings file, a plain splash screen and
    /// about box showing them.
    /// </summary>
    internal sealed class OEMResources : IOEM_NeutralApp
    {
        private readonly string _productName;
        private readonly string _regSection;
        private readonly string _msgBoxTitle;
        private readonly string _appName;
        /// <summary>
        /// Null while no splash is shown; ShowSplash and HideSplash test it before they act.
        /// </summary>
        private Form _splash;

        internal OEMResources(string productName, string regSection, string msgBoxTitle, string appName)
        {
            _productName = productName;
            _regSection = regSection;
            _msgBoxTitle = msgBoxTitle;
            _appName = appName;
        }

        public string ProductName
        {
            get { return _productName; }
        }

        public string RegSection
        {
            get { return _regSection; }
        }

        public string MsgBoxTitle
        {
            get { return _msgBoxTitle; }
        }

        public void ShowSplash()
        {
            if (_splash != null)
                return;

            _splash = new Form
            {
                FormBorderStyle = FormBorderStyle.None,
                StartPosition = FormStartPosition.CenterScreen,
                ShowInTaskbar = false,
                TopMost = true,
                Size = new Size(360, 120),
                BackColor = SystemColors.Window
            };
            // The label fills the form and shows the product name and the tool name on two lines.
            _splash.Controls.Add(new Label
            {
                Dock = DockStyle.Fill,
                TextAlign = ContentAlignment.MiddleCenter,
                Font = new Font(FontFamily.GenericSansSerif, 14f),
                Text = _productName + "\n" + _appName
            });
            _splash.Show();
        }

        public void HideSplash()
        {
            if (_splash == null)
                return;

            _splash.Close();
            _splash.Dispose();
            _splash = null;
        }

        public void ShowAbout(IWin32Window owner)
        {
            // GetEntryAssembly can return null, for example when called from unmanaged code; the
            // version is then read from this library's own file.
            Assembly program = Assembly.GetEntryAssembly() ?? Assembly.GetExecutingAssembly();
            // FileVersion is read from the file's Win32 version resource, not from the assembly
            // version.
            string version = FileVersionInfo.GetVersionInfo(program.Location).FileVersion;
            MessageBox.Show(owner, string.Format("{0} {1}\nVersion {2}", _productName, _appName, version),
                _msgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);
        }
    }
}
