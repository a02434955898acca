using System.Globalization;
using System.Threading;
using Galtarix.Transformation.Shared.Registry;

namespace Galtarix.Shared
{
    public static class Culture
    {
        private const string CultureValueName = "Culture";

        /// <summary>
        /// Sets the UI culture of the current thread to the culture named by
        /// HKLM\<paramref name="registryPath"/>\Culture. Without a value the culture stays
        /// as it is; an unknown name throws CultureNotFoundException.
        /// </summary>
        public static void InitializeCulture(string registryPath)
        {
            string cultureName = RegistryAccessor.Instance.GetValue(eRegistryRoot.HklmWin64, registryPath, CultureValueName, string.Empty);
            if (string.IsNullOrEmpty(cultureName))
                return;

            CultureInfo culture = CultureInfo.GetCultureInfo(cultureName);
            Thread.CurrentThread.CurrentUICulture = culture;
        }
    }
}
