// Stand-in for the Cascade SDK's image licensing (outside code, not to be had here). It accepts no
// key: ActivateLicense always refuses. Only a test may switch it to licensed (internal Licensed).
using System;
using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("XDocBrowser.Tests")]

namespace Galtarix.Cascade.Image
{
    /// <summary>
    /// Licence activation of the image library (stand-in: activation is refused).
    /// </summary>
    public class CscImageLicensing
    {
        /// <summary>
        /// Whether the image library is licensed. Set only by tests.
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
