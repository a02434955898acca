namespace Galtarix.Capture.BatchDef
{
    /// <summary>
    /// Names of the capture product the server works with.
    /// </summary>
    public static class AscentInfo
    {
        public static string AppTitleWithoutVersion
        {
            get { return "Galtarix Capture"; }
        }
    }
}
