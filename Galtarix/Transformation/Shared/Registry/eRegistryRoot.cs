namespace Galtarix.Transformation.Shared.Registry
{
    /// <summary>
    /// Registry hive and view a registry value is stored in.
    /// </summary>
    public enum eRegistryRoot
    {
        /// <summary>
        /// HKEY_LOCAL_MACHINE in its 64-bit view.
        /// </summary>
        HklmWin64
    }
}
