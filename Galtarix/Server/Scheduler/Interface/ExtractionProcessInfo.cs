using System.Runtime.Serialization;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// The scheduler's settings for an extraction process: licence codes, recognition limits,
    /// high availability and the id of the scheduler process to watch.
    /// </summary>
    [DataContract]
    public class ExtractionProcessInfo
    {
        [DataMember]
        public string ImageCode { get; set; }

        [DataMember]
        public string XDocCode { get; set; }

        [DataMember]
        public string ProjectCode { get; set; }

        [DataMember]
        public string RecognizerCode { get; set; }

        [DataMember]
        public string KnowledgeBaseLicString { get; set; }

        [DataMember]
        public int NumberOfRecognitionProcesses { get; set; }

        [DataMember]
        public bool SupportHighAvailability { get; set; }

        [DataMember]
        public int HAMaxRetrySeconds { get; set; }

        [DataMember]
        public int HAMilliSecondsBetweenTries { get; set; }

        [DataMember]
        public int ProcessID { get; set; }
    }
}
