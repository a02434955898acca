// Stand-in for the Cascade SDK's project class (outside code, not to be had here). ProjectMergeTool only
// declares fields of this type (the selected source and destination class); it calls no member of it.
namespace Galtarix.Cascade.Project
{
    /// <summary>
    /// A class of a document-classification project.
    /// </summary>
    public class CscClass
    {
    }
}
