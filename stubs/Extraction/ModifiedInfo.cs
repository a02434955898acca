// Part of the stand-in for the extraction engine (see ExtractionServer.cs).
namespace Galtarix.Server.Extraction
{
    /// <summary>
    /// What a batch script changed in the batch.
    /// </summary>
    public class ModifiedInfo
    {
        public bool BatchStructureModified { get; set; }

        public bool FolderFieldsModified { get; set; }

        public bool DocumentsStructureModified { get; set; }

        public bool DocumentFieldsModified { get; set; }

        public bool DocumentClassChanged { get; set; }
    }
}
