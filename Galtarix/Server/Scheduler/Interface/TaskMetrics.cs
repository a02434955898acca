using System;
using System.Collections.Generic;
using System.Runtime.Serialization;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// What a task records about its run in an extraction process: which process ran it, when it
    /// started and ended there, and the metrics of the documents it handled.
    /// </summary>
    [DataContract]
    public class TaskMetrics
    {
        public TaskMetrics()
        {
            DocumentMetrics = new List<DocumentMetrics>();
        }

        [DataMember]
        public int ExtractionProcessId { get; set; }

        [DataMember]
        public DateTime? ExtractionProcessStart { get; set; }

        [DataMember]
        public DateTime? ExtractionProcessEnd { get; set; }

        [DataMember]
        public List<DocumentMetrics> DocumentMetrics { get; set; }

        public void SetUsedExtractionProcess(int processId)
        {
            ExtractionProcessId = processId;
        }

        public void StartExtractionProcess()
        {
            ExtractionProcessStart = DateTime.Now;
            ExtractionProcessEnd = null;
        }

        public void AddDocumentMetrics()
        {
            DocumentMetrics.Add(new DocumentMetrics { Created = DateTime.Now });
        }

        public void EndExtractionProcess()
        {
            ExtractionProcessEnd = DateTime.Now;
        }
    }

    [DataContract]
    public class DocumentMetrics
    {
        [DataMember]
        public DateTime Created { get; set; }
    }
}
