using System.Runtime.Serialization;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// Page counts of a processed document.
    /// </summary>
    [DataContract]
    public class ProcessedInfo
    {
        [DataMember]
        public int TotalPageCount { get; set; }

        [DataMember]
        public int ProcessedPageCount { get; set; }
    }
}
