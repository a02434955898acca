using System;
using Microsoft.Win32;
using System.Windows.Forms;
using Galtarix.Shared;

namespace ServiceConfiguration
{
    static class Program
    {
        /// <summary>
        /// Der Haupteinstiegspunkt für die Anwendung.
        /// </summary>
        [STAThread]
        static void Main()
        {
            try
            {
                // We assume that a normal user will have Read access to "HKLM\SOFTWARE\Galtarix\Transformation\4.0\Server" but not Full
                // Opening the server key for writing is the administrator check; a user who can
                // only read it gets the warning and the tool exits.
                using (RegistryKey hklm = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64))
                {
                    hklm.OpenSubKey(@"SOFTWARE\Galtarix\Transformation\4.0\Server", true)?.Close();
                }
            }
            catch (System.Security.SecurityException)
            {
                MessageBox.Show(Properties.Resources.NoAdminRights, string.Empty, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            // Initialize and query OEM stuff
            try
            {
                // Branding must load before anything else, because the product name fills the
                // service display names and error captions later on.
                ServiceConfiguration.Oemization.CreateInstance();
            }
            catch (Exception ex)
            {
                MessageBox.Show(Properties.Resources.ErrorStartingApplicationOEM + Environment.NewLine + ex.Message + Environment.NewLine + Properties.Resources.ErrorContactYourAdministrator, string.Empty, MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            // An empty product name ends the program, since every service message would otherwise
            // show a blank product.
            if (string.IsNullOrEmpty(ServiceConfiguration.Oemization.Instance.ProductName))
            {
                MessageBox.Show(Properties.Resources.ProductNameNotFound, string.Empty, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }
            // Initialize persistent culture settings
            try
            {
                Culture.InitializeCulture(@"SOFTWARE\Galtarix\Transformation\4.0");
            }
            catch (Exception ex)
            {
                // A culture failure is only reported; the window still opens with whatever culture
                // is in effect.
                MessageBox.Show(ex.Message);
            }
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new MainForm());
        }
    }
}
