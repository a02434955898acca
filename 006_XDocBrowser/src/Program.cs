using System;
using System.Windows.Forms;
namespace XDocBrowser
{
    /// <summary>
    /// Start of the XDocBrowser
    /// </summary>
    static class Program
    {
        /// <summary>
        /// Main entry point: command line is [file.xdc [page index]], read by the form itself.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new XDocBrowser());
        }
    }
}
