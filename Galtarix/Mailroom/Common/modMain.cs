namespace Galtarix.Mailroom.Common
{
    public static class modMain
    {
        /// <summary>
        /// HKLM key that holds the web help settings (HelpRootPath) of an OEM registry section.
        /// </summary>
        public static string GetWebHelpRegistryPath(string regSection)
        {
            return @"SOFTWARE\" + regSection + @"\WebHelp";
        }
    }
}
