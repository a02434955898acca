using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using Galtarix.Transformation.Shared.Registry;

namespace Galtarix.Shared
{
    public static class modHelp
    {
        /// <summary>
        /// Opens the web help page of a module. The help root (a folder or web address) is read from
        /// HKLM\<paramref name="registryPath"/>\<paramref name="valueName"/>; the page is
        /// root/module/index.htm, with the help id as anchor when it is not 0. Where no root is
        /// set, or the page cannot be opened, a message says so.
        /// </summary>
        public static void ShowWebHelp(int helpId, string moduleName, string registryPath, string valueName, string msgBoxTitle)
        {
            string rootPath = RegistryAccessor.Instance.GetValue(eRegistryRoot.HklmWin64, registryPath, valueName, string.Empty);
            if (string.IsNullOrEmpty(rootPath))
            {
                MessageBox.Show(string.Format("The help cannot be shown: no help path is set (HKLM\\{0}\\{1}).", registryPath, valueName),
                    msgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            string page = rootPath.TrimEnd('/', '\\') + "/" + moduleName + "/index.htm";
            // A folder root is handed on as a file address, which keeps the anchor; web roots stay as they are.
            Uri root;
            if (!Uri.TryCreate(rootPath, UriKind.Absolute, out root) || root.IsFile)
                page = new Uri(Path.GetFullPath(page)).AbsoluteUri;
            if (helpId != 0)
                page += "#" + helpId;

            try
            {
                // Mono's shell execute opens no web address: on Unix the desktop's opener is started.
                Process.Start(Environment.OSVersion.Platform == PlatformID.Unix
                    ? new ProcessStartInfo("xdg-open", "\"" + page + "\"") { UseShellExecute = false }
                    : new ProcessStartInfo(page) { UseShellExecute = true });
            }
            catch (Exception ex)
            {
                MessageBox.Show(string.Format("The help page {0} cannot be opened: {1}", page, ex.Message),
                    msgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }
    }
}
