/*
 * Holds the product name and OEM registry section, both read once at construction and shared
 * through a static Instance that stays null until CreateInstance is called.
 */
using Galtarix.OEM;
using System.IO;
using System.Reflection;
using Galtarix.Transformation.Shared.Registry;

namespace ServiceConfiguration
{
    internal sealed class Oemization
    {
        private const string RegOem = "ProductName";

        private readonly string _productName;
        private readonly string _registrySection;

        private Oemization()
        {
            // Falls back to "Galtarix" when the registry holds no product name.
            _productName = RegistryAccessor.Instance.GetValue<string>(eRegistryRoot.HklmWin64, @"SOFTWARE\Galtarix\Transformation\4.0\Server", RegOem, "Galtarix");

            string executablePath = Assembly.GetExecutingAssembly().Location;
            string pluginPath = Path.GetDirectoryName(executablePath);

            // OEM resources are looked up relative to the directory of the running assembly, not
            // the current working directory.
            _registrySection = new OEMInfo().InitServerResources(pluginPath).RegSection;
        }

        public static void CreateInstance()
        {
            Instance = new Oemization();
        }

        #region Properties

        public static Oemization Instance { get; private set; }

        public string ProductName
        {
            get { return _productName; }
        }

        public string RegistrySection
        {
            get { return _registrySection; }
        }

        #endregion Properties
    }
}
