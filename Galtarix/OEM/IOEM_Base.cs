namespace Galtarix.OEM
{
    /// <summary>
    /// OEM branding every program of the suite reads.
    /// </summary>
    public interface IOEM_Base
    {
        /// <summary>
        /// Registry section (under HKLM\SOFTWARE) the product keeps its settings in.
        /// </summary>
        string RegSection { get; }
    }
}
