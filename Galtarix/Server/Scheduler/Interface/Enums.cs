using System.Runtime.Serialization;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// The kind of work a scheduler task asks an extraction process to do.
    /// </summary>
    [DataContract]
    public enum eTask
    {
        [EnumMember] OpenBatchProcess,
        [EnumMember] DoFoldering,
        [EnumMember] SeparateDocument,
        [EnumMember] ProcessDocument,
        [EnumMember] OnlineLearning,
        [EnumMember] PdfGeneration,
        [EnumMember] FuzzySearch,
        [EnumMember] CloseBatchProcess
    }

    [DataContract]
    public enum eReturnCode
    {
        [EnumMember] Success,
        [EnumMember] Failed
    }

    public enum LogLevel
    {
        Debug,
        Information,
        Warning,
        Error
    }
}
