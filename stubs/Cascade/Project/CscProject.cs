// Stand-in for the Cascade SDK's project (outside code, not to be had here). ProjectMergeTool only
// declares fields of this type (the project being merged); it calls no member of it.
namespace Galtarix.Cascade.Project
{
    /// <summary>
    /// A document-classification project.
    /// </summary>
    public class CscProject
    {
    }
}
