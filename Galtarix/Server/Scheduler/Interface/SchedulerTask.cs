using System.Collections.Generic;
using System.Runtime.Serialization;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// One unit of work the scheduler hands to an extraction process, and the results it gets back.
    /// </summary>
    [DataContract]
    public class SchedulerTask
    {
        [DataMember]
        public eTask TaskState { get; set; }

        [DataMember]
        public TaskMetrics Metrics { get; set; }

        [DataMember]
        public string ProjectPath { get; set; }

        /// <summary>
        /// The folder file of the batch folder; its directory holds the folder's documents and pages.
        /// </summary>
        [DataMember]
        public string XFolderPath { get; set; }

        [DataMember]
        public string GlobalDocumentID { get; set; }

        [DataMember]
        public string OnlineLearningPath { get; set; }

        [DataMember]
        public bool Classify { get; set; }

        [DataMember]
        public bool Extraction { get; set; }

        [DataMember]
        public bool Validate { get; set; }

        [DataMember]
        public int PageCount { get; set; }

        [DataMember]
        public ProcessedInfo ProcessedInfo { get; set; }

        [DataMember]
        public string Data { get; set; }

        [DataMember]
        public List<string[]> DbData { get; set; }

        [DataMember]
        public int MaxResultRows { get; set; }

        [DataMember]
        public bool TrackActionItems { get; set; }

        [DataMember]
        public string TrackingFilename { get; set; }

        [DataMember]
        public bool BatchStructureModified { get; set; }

        [DataMember]
        public bool FolderFieldsModified { get; set; }

        [DataMember]
        public bool DocumentStructureModified { get; set; }

        [DataMember]
        public bool DocumentFieldsModified { get; set; }

        [DataMember]
        public bool DocumentsClassChanged { get; set; }

        [DataMember]
        public eReturnCode ErrorCode { get; set; }

        [DataMember]
        public string ErrorMessage { get; set; }
    }
}
