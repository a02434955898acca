using System.ServiceModel;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// The service the scheduler calls in each extraction process it starts.
    /// </summary>
    [ServiceContract]
    public interface IExtractionProcess
    {
        [OperationContract]
        void InitializeProcess(ExtractionProcessInfo processSettings);

        [OperationContract]
        SchedulerTask ProcessTask(SchedulerTask schedulerTask, bool emptyActivationCodes);

        [OperationContract]
        void QuitProcess();

        [OperationContract]
        void SetNumberOfOCRProcesses(int numOfOcRs);

        [OperationContract]
        void DeinitializeProject();
    }
}
