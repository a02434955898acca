// Stand-in for the Cascade SDK's XDoc licensing (outside code, not to be had here). It accepts no
// key: ActivateLicense always refuses. Only a test may switch it to licensed (internal Licensed).
using System;

namespace Galtarix.Cascade.XDoc
{
    /// <summary>
    /// Licence activation of the XDoc library (stand-in: activation is refused).
    /// </summary>
    public class CscXDocLicensing
    {
        /// <summary>
        /// Whether the XDoc library is licensed. Set only by tests.
        /// </summary>
        internal static bool Licensed;

        /// <summary>
        /// Activates the licence. The stand-in holds no keys, so activation is refused.
        /// </summary>
        /// <returns>false: the licence was not activated</returns>
        public bool ActivateLicense(string licensee, string expiry, string key, int options)
        {
            return false;
        }
    }
}
