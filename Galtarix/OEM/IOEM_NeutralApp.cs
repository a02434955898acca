using System.Windows.Forms;

namespace Galtarix.OEM
{
    /// <summary>
    /// OEM branding of a stand-alone tool: names, splash screen and about box.
    /// </summary>
    public interface IOEM_NeutralApp : IOEM_Base
    {
        string ProductName { get; }

        string MsgBoxTitle { get; }

        void ShowSplash();

        void HideSplash();

        void ShowAbout(IWin32Window owner);
    }
}
