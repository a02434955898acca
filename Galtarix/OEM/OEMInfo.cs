using System;
using System.Collections.Generic;
using System.IO;

namespace Galtarix.OEM
{
    /// <summary>
    /// Loads the OEM branding from the settings file that ships beside the programs
    /// (<see cref="SettingsFileName"/>: lines "Key=Value" with ProductName, RegSection and
    /// MsgBoxTitle; "[section]" and ";" comment lines are skipped).
    /// </summary>
    public class OEMInfo
    {
        public const string SettingsFileName = "OEM.ini";

        /// <summary>
        /// Branding for a server component. Throws FileNotFoundException where the file is missing.
        /// </summary>
        public IOEM_Base InitServerResources(string folder)
        {
            return Load(folder, string.Empty);
        }

        /// <summary>
        /// Branding for the stand-alone tool <paramref name="appName"/>. Throws
        /// FileNotFoundException where the file is missing.
        /// </summary>
        public IOEM_NeutralApp InitNeutralResources(string folder, string appName)
        {
            return Load(folder, appName);
        }

        private static OEMResources Load(string folder, string appName)
        {
            string file = Path.Combine(folder ?? string.Empty, SettingsFileName);
            if (!File.Exists(file))
                throw new FileNotFoundException(string.Format("The OEM settings file {0} is missing.", file), file);

            Dictionary<string, string> values = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (string rawLine in File.ReadAllLines(file))
            {
                string line = rawLine.Trim();
                int separator = line.IndexOf('=');
                if (line.StartsWith(";") || line.StartsWith("[") || separator <= 0)
                    continue;
                values[line.Substring(0, separator).Trim()] = line.Substring(separator + 1).Trim();
            }

            return new OEMResources(Get(values, "ProductName"), Get(values, "RegSection"), Get(values, "MsgBoxTitle"), appName);
        }

        private static string Get(Dictionary<string, string> values, string key)
        {
            string value;
            return values.TryGetValue(key, out value) ? value : string.Empty;
        }
    }
}
