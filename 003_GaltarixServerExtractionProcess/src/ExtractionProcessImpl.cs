/*
 * Runs one service object in this process that takes scheduler tasks over the service contract and
 * hands each one to an ExtractionServer according to its task state. It copies modification flags,
 * page counts or search results back onto the task it returns. InitializeProcess licenses and
 * configures the server and watches the parent process, so this process shuts itself down when
 * that parent exits. Page counts come in through the server's ProcessedPages event into a shared
 * field that ProcessTask clears before document processing and reads after it. Failures inside a
 * task are written onto the task instead of thrown, and a non-empty configured snapshot path turns
 * on directory copies after chosen steps.
 */
using System;
using System.Diagnostics;
using System.ServiceModel;
using System.Globalization;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Threading;

using Galtarix.Server.Extraction;
using Galtarix.Mailroom.Common;
using Galtarix.Mailroom.Shared.Action;
using Galtarix.Transformation.Shared.Configuration;
using Galtarix.Server.Scheduler.Interface;

namespace Galtarix.Server.ExtractionProcess
{
    /// <summary>
    /// One instance serves every call and calls arrive one at a time, so fields such as
    /// _parentProcess and _processedInfo keep their values from one call to the next without any
    /// locking here.
    /// </summary>
    [ServiceBehavior(IncludeExceptionDetailInFaults = true, 
                     ConcurrencyMode = ConcurrencyMode.Single, 
                     InstanceContextMode = InstanceContextMode.Single)]
    internal class ExtractionProcessImpl : IExtractionProcess
    {
        private readonly SchedulerLogger _logger;
        private readonly ExtractionServer _server;
        /// <summary>
        /// Null until InitializeProcess looks it up, and QuitProcess checks for that.
        /// </summary>
        private Process _parentProcess;
        /// <summary>
        /// Stays 0 until InitializeProcess runs, so the constructor's log entry always records 0.
        /// </summary>
        private int _processId;
        /// <summary>
        /// Holds the sum of pages reported by the server's ProcessedPages event; null means no page
        /// has been reported since it was last cleared.
        /// </summary>
        private ProcessedInfo _processedInfo;
        private readonly bool _saveSnapShots;
        private readonly string _snapShotSavePath;

        /// <summary>
        /// It subscribes to ProcessedPages before any task arrives, so pages reported during
        /// ProcessFolderDocument reach OnProcessedPages.
        /// </summary>
        public ExtractionProcessImpl() // constructor is necessary to prevent object initialization instead of start command
        {
            _logger = SchedulerLogger.GetInstance();
            _server = new ExtractionServer();
            _server.ProcessedPages += OnProcessedPages;

            _logger.LogExtractionProcess(LogLevel.Debug, _processId, "ExtractionProcess started");

            _snapShotSavePath = Configuration.Instance.RegistryValueSnapShotPath;
            // An empty or missing path makes SaveSnapShot return at once for every task.
            _saveSnapShots = !string.IsNullOrEmpty(_snapShotSavePath);
        }

        public void InitializeProcess(ExtractionProcessInfo processSettings)
        {
            try
            {
                _processId = Process.GetCurrentProcess().Id;
                _logger.LogExtractionProcess(LogLevel.Debug, _processId, "Start InitializeProcess");
                // The license and limits are set before the parent lookup, so a bad parent id
                // still leaves the server licensed.
                _server.ActivateLicense(processSettings.ImageCode, processSettings.XDocCode, processSettings.ProjectCode, processSettings.RecognizerCode);
                _server.AssignLicenseStringToProject(processSettings.KnowledgeBaseLicString);
                _server.SetMaximumRecognitionProcesses(processSettings.NumberOfRecognitionProcesses);
                _server.SupportHighAvailability(processSettings.SupportHighAvailability, processSettings.HAMaxRetrySeconds, processSettings.HAMilliSecondsBetweenTries);

                // GetProcessById throws if no process has this id, and the catch below turns that
                // into a fault.
                _parentProcess = Process.GetProcessById(processSettings.ProcessID);
                // Exited is raised only with EnableRaisingEvents on; without it the parent's exit
                // would go unnoticed and this process would keep running.
                _parentProcess.EnableRaisingEvents = true;
                _parentProcess.Exited += SchedulerImplExited;
                Console.WriteLine("InitializeProcess, Id: {0}", processSettings.ProcessID);

                _logger.LogExtractionProcess(LogLevel.Debug, _processId, "End InitializeProcess");
            }
            catch (Exception ex)
            {
                _logger.LogExtractionProcess(LogLevel.Error, _processId, ex.Message);

                var innerException = ex.InnerException;

                while (innerException != null)
                {
                    _logger.LogExtractionProcess(LogLevel.Error, _processId, 
                        string.Format("(next) inner exception:\n{0}", innerException.Message));

                    innerException = innerException.InnerException;
                }

                // Only the outer message reaches the caller; the inner messages exist only in the
                // log.
                throw new FaultException(ex.Message);
            }
        }

        /// <summary>
        /// The same task object is changed in place and returned. A null task or null Metrics
        /// throws before the try, so the caller gets an exception, while any later error comes back
        /// as a task marked Failed.
        /// </summary>
        public SchedulerTask ProcessTask(SchedulerTask schedulerTask, bool emptyActivationCodes)
        {
            if (schedulerTask == null)
            {
                throw new ArgumentNullException("schedulerTask");
            }

            if (schedulerTask.Metrics == null)
            {
                throw new ArgumentNullException("schedulerTask.Metrics");
            }

            // Only batch open, foldering and batch close fill this list, so every other task type
            // writes no tracking file.
            List<ActionItem> actionItemsList = null;

            schedulerTask.Metrics.SetUsedExtractionProcess(Process.GetCurrentProcess().Id);
            schedulerTask.Metrics.StartExtractionProcess();

            // Documents metrics added because they need to be available for IScriptCallback2 methods
            schedulerTask.Metrics.AddDocumentMetrics();

            // Set for each task so the server records into this task's metrics during the call.
            _server.Metrics = schedulerTask.Metrics;

            // Used only in log messages and as the source of the second OnlineLearning snapshot.
            string onlineLearningPath = schedulerTask.OnlineLearningPath;
            try
            {
                _logger.LogExtractionProcess(LogLevel.Debug, _processId, "Process Task, Type: " + schedulerTask.TaskState);

                switch (schedulerTask.TaskState)
                {
                    case eTask.OpenBatchProcess:
                        Console.WriteLine("ProcessTask: OpenBatchProcess");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling OpenBatchProcess with {0}, {1} ... {2}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            onlineLearningPath));
                        var openBatchProcessModifiedInfo = _server.FireBatchOpen(schedulerTask, out actionItemsList);
                        // Five modification flags from the server's result are copied onto the
                        // task for the caller.
                        InternalInitializeSchedulerTaskFromModifiedInfo(schedulerTask, openBatchProcessModifiedInfo);
                        break;

                    case eTask.DoFoldering:
                        Console.WriteLine("ProcessTask: DoFoldering");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling DoFoldering with {0}, {1} ... {2}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            onlineLearningPath));
                        var doFolderingModifiedInfo = _server.ProcessFolder(schedulerTask, out actionItemsList);
                        InternalInitializeSchedulerTaskFromModifiedInfo(schedulerTask, doFolderingModifiedInfo);
                        break;

                    case eTask.SeparateDocument:
                        Console.WriteLine("ProcessTask: SeparateDocument");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling SeparateDocument with {0}, {1}, {2} ... {3}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            schedulerTask.GlobalDocumentID,
                            onlineLearningPath));
                        _server.SeparateDocument(schedulerTask);
                        // The snapshot copies the parent directory: for an XFolderPath of
                        // C:\batch\folder1 it copies C:\batch into a folder named Separate_batch
                        // under the snapshot path.
                        SaveSnapShot("Separate_", Path.GetDirectoryName(schedulerTask.XFolderPath));
                        break;

                    case eTask.ProcessDocument:
                        Console.WriteLine("ProcessTask: ProcessDocument");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling ProcessFolderDocument with {0}, {1}, {2}, {3}, {4}, {5} ... {6}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            schedulerTask.GlobalDocumentID,
                            schedulerTask.Classify,
                            schedulerTask.Extraction,
                            schedulerTask.Validate,
                            onlineLearningPath));
                        // Counts left by an earlier task that failed after reporting pages are dropped.
                        _processedInfo = null;
                        // While this runs, each ProcessedPages event adds to _processedInfo.
                        _server.ProcessFolderDocument(schedulerTask, emptyActivationCodes);
                        if (_processedInfo != null)
                        {
                            // With PageCount 3 and 5 pages reported, the total becomes 5 and
                            // processed stays 5. With PageCount 4 and 0 reported, the total is 4
                            // and processed is raised to 1.
                            _processedInfo.TotalPageCount = Math.Max(schedulerTask.PageCount, _processedInfo.ProcessedPageCount);
                            _processedInfo.ProcessedPageCount = Math.Max(1, _processedInfo.ProcessedPageCount);
                            schedulerTask.ProcessedInfo = _processedInfo;
                            // Cleared so the next task starts from no count; the task keeps the
                            // object itself.
                            _processedInfo = null;
                        }
                        SaveSnapShot("ProcessDocument_", Path.GetDirectoryName(schedulerTask.XFolderPath));
                        break;

                    case eTask.OnlineLearning:
                        Console.WriteLine("ProcessTask: OnlineLearning");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling OnlineLearning with {0}, {1} ... {2}", 
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            onlineLearningPath));
                        // The batch directory is copied before learning and the online learning
                        // path after it, so the two can be compared.
                        SaveSnapShot("Before_OnlineLearning_", Path.GetDirectoryName(schedulerTask.XFolderPath));
                        _server.OnlineLearning(schedulerTask);
                        SaveSnapShot("Updated_OLLPath_", onlineLearningPath);
                        break;

                    case eTask.PdfGeneration:
                        Console.WriteLine("ProcessTask: PdfGeneration");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling PdfGeneration with {0}, {1}, {2}, {3}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            schedulerTask.GlobalDocumentID,
                            schedulerTask.Data));
                        _server.GeneratePdf(schedulerTask);
                        SaveSnapShot("PdfGeneration_", Path.GetDirectoryName(schedulerTask.XFolderPath));
                        break;

                    case eTask.FuzzySearch:
                        Console.WriteLine("ProcessTask: FuzzySearch");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling FuzzySearch with {0}, {1}, {2}, {3}",
                            schedulerTask.ProjectPath,
                            schedulerTask.Data,
                            string.Join(" ", schedulerTask.DbData[0]),
                            schedulerTask.MaxResultRows));
                        // The search result replaces DbData on the task that is returned.
                        schedulerTask.DbData = _server.FuzzySearch(schedulerTask);
                        break;

                    case eTask.CloseBatchProcess:
                        Console.WriteLine("ProcessTask: CloseBatchProcess");
                        _logger.LogExtractionProcess(LogLevel.Debug, _processId, string.Format("Calling CloseBatchProcess with {0}, {1} ... {2}",
                            schedulerTask.ProjectPath,
                            schedulerTask.XFolderPath,
                            onlineLearningPath));
                        var closeBatchProcessModifiedInfo = _server.FireBatchClose(schedulerTask, out actionItemsList);
                        InternalInitializeSchedulerTaskFromModifiedInfo(schedulerTask, closeBatchProcessModifiedInfo);
                        break;

                    default:
                        // Thrown inside the try, so the caller gets a Failed task rather than a
                        // fault.
                        throw new FaultException(string.Format("Unknown TaskState: {0}", schedulerTask.TaskState));
                }
            }
            catch (Exception ex)
            {
                Console.WriteLine("Error in ProcessTask: " + ex.Message);
                _logger.LogExtractionProcess(LogLevel.Error, _processId, ex.Message);

                var innerException = ex.InnerException;

                while (innerException != null)
                {
                    _logger.LogExtractionProcess(LogLevel.Error, _processId, 
                        string.Format("(next) inner exception:\n{0}", innerException.Message));

                    innerException = innerException.InnerException;
                }

                // The task is marked failed instead of rethrown, so metrics are still ended and
                // the task returned below.
                schedulerTask.ErrorCode = eReturnCode.Failed;
                schedulerTask.ErrorMessage = ex.Message;

                // The connection could be blocked by current transaction state.
                // The working solution is to clear all pools https://msdn.microsoft.com/en-us/library/8xx3tyca.aspx
                // but we don't know all connections string.
                // To prevent freezing we just close all connections.
                if (ex.Message.Contains("SQL"))
                {
                    // Reached only when the message contains "SQL" in that exact case, because
                    // String.Contains compares ordinally.
                    SqlConnection.ClearAllPools();
                }

                // Pause for a few seconds to let system recover from bad error state
                Thread.Sleep(3000);
            }

            // Runs after success or failure, but the list is non-null only when one of the batch
            // calls returned normally.
            if (schedulerTask.TrackActionItems)
            {
                try
                {
                    if (actionItemsList != null && actionItemsList.Count > 0 && !string.IsNullOrEmpty(schedulerTask.TrackingFilename))
                    {
                        // An existing file is deleted so Save writes a fresh one; if there is no
                        // file, its directory is created when missing.
                        var fileInfo = new FileInfo(schedulerTask.TrackingFilename);
                        if (fileInfo.Exists)
                        {
                            File.Delete(schedulerTask.TrackingFilename);
                        }
                        else if (fileInfo.DirectoryName != null && !Directory.Exists(fileInfo.DirectoryName))
                        {
                            Directory.CreateDirectory(fileInfo.DirectoryName);
                        }

                        var actionItems = new ActionItems(actionItemsList);
                        actionItems.Save(schedulerTask.TrackingFilename);
                    }
                }
                catch (Exception ex)
                {
                    Console.WriteLine("Error in ProcessTask: " + ex.Message);
                    // Tracking failures are logged as warnings only and leave ErrorCode and
                    // ErrorMessage unchanged.
                    _logger.LogExtractionProcess(LogLevel.Warning, _processId, ex.Message);

                    var innerException = ex.InnerException;

                    while (innerException != null)
                    {
                        _logger.LogExtractionProcess(LogLevel.Warning, _processId, 
                            string.Format("(next) inner exception:\n{0}", innerException.Message));

                        innerException = innerException.InnerException;
                    }
                }
            }

            _logger.LogExtractionProcess(LogLevel.Debug, _processId, "Process Task - done");
            Console.WriteLine("ProcessTask: done");

            // Reached on every path except the two argument checks at the top.
            schedulerTask.Metrics.EndExtractionProcess();

            return schedulerTask;
        }

        public void QuitProcess()
        {
            // The normal shutdown path: the server is deinitialized in this thread and Main is
            // signalled, with no forced kill.
            QuitProcess(false);
        }

        public void SetNumberOfOCRProcesses(int numOfOcRs)
        {
            try
            {
                _logger.LogExtractionProcess(LogLevel.Information, _processId, 
                    "Set number of OCR: " + numOfOcRs.ToString(CultureInfo.InvariantCulture));
                // Any failure is logged and turned into a fault carrying its message.
                _server.SetMaximumRecognitionProcesses(numOfOcRs);
            }
            catch (Exception ex)
            {
                _logger.LogExtractionProcess(LogLevel.Error, _processId, ex.Message);
                throw new FaultException(ex.Message);
            }
        }

        public void DeinitializeProject()
        {
            try
            {
                _server.DeinitializeProject();
            }
            catch (Exception ex)
            {
                // Unlike the other members, this one does not log the error before faulting.
                throw new FaultException(ex.Message);
            }
        }

        /// <summary>
        /// Static with an object parameter so it matches the thread start signature used in forced
        /// termination.
        /// </summary>
        private static void ServerDeinitialize(object parameter)
        {
            ((ExtractionProcessImpl)parameter)._server.Deinitialize();
        }

        private void InternalInitializeSchedulerTaskFromModifiedInfo(SchedulerTask oSchedulerTask, ModifiedInfo oModifiedInfo)
        {
            oSchedulerTask.BatchStructureModified = oModifiedInfo.BatchStructureModified;
            oSchedulerTask.FolderFieldsModified = oModifiedInfo.FolderFieldsModified;
            oSchedulerTask.DocumentStructureModified = oModifiedInfo.DocumentsStructureModified;
            oSchedulerTask.DocumentFieldsModified = oModifiedInfo.DocumentFieldsModified;
            oSchedulerTask.DocumentsClassChanged = oModifiedInfo.DocumentClassChanged;
        }

        /// <summary>
        /// Adds each report to the running total, creating the holder on the first one; reports of
        /// 2 and then 3 pages leave 5.
        /// </summary>
        private void OnProcessedPages(int processedPageCount)
        {
            if (_processedInfo == null)
            {
                _processedInfo = new ProcessedInfo();
            }

            _processedInfo.ProcessedPageCount += processedPageCount;
        }

        private void QuitProcess(bool bForceTermination)
        {
            var currentId = Process.GetCurrentProcess().Id;

            // Both subscriptions are removed first, so no page count or second exit callback
            // arrives during shutdown.
            _server.ProcessedPages -= OnProcessedPages;
            // _parentProcess stays null if InitializeProcess never ran or failed before looking it up.
            if (_parentProcess != null)
            {
                _parentProcess.Exited -= SchedulerImplExited;
            }

            if (bForceTermination)
            {
                // Deinitialize runs on its own thread and is waited on for at most 5 seconds, so a
                // hung deinitialization cannot hold off the kill that follows.
                var thread = new Thread(ServerDeinitialize) {Name = "ServerDeinitialize"};
                thread.Start(this);
                thread.Join(new TimeSpan(0, 0, 0, 5));

                _logger.LogExtractionProcess(LogLevel.Debug, currentId, "Terminating... ");

                var process = Process.GetProcessById(currentId);
                // Kill ends this process at once, so the host cleanup in Main does not get to run
                // on this path.
                process.Kill();
            }
            else
            {
                _server.Deinitialize();
                _logger.LogExtractionProcess(LogLevel.Debug, currentId, "Terminating... ");
                // Wakes Main, which then closes the host and returns.
                Program.ServiceQuitSignal.Set();
            }
        }

        /// <summary>
        /// Runs when the parent process exits and always forces termination.
        /// </summary>
        private void SchedulerImplExited(object sender, EventArgs e)
        {
            QuitProcess(true);
        }

        private void SaveSnapShot(string prefix, string path)
        {
            if (!_saveSnapShots)
            {
                return;
            }

            // The target folder is the prefix plus the last part of the source path, under the
            // snapshot path.
            var newPath = Path.Combine(_snapShotSavePath, prefix + Path.GetFileName(path));

            // If that folder already exists, an underscore and 32 uppercase hex characters are
            // added again until the name is unused, so earlier snapshots are never overwritten.
            while (Directory.Exists(newPath))
            {
                newPath = newPath + "_" + Guid.NewGuid().ToString("N").ToUpper();
            }

            // This runs inside ProcessTask's try, so a copy failure marks the task Failed even
            // when the server step succeeded.
            Copy(path, newPath);
        }

        /// <summary>
        /// Copies files and then recurses into each subdirectory, creating target folders as
        /// needed; the target is always a new folder, so File.Copy meets no existing files.
        /// </summary>
        void Copy(string sourceDir, string targetDir) 
        { 
            if (!Directory.Exists(targetDir)) 
            { 
                Directory.CreateDirectory(targetDir); 
            } 
 
            foreach (var file in Directory.GetFiles(sourceDir)) 
            { 
                 File.Copy(file, Path.Combine(targetDir, Path.GetFileName(file))); 
            } 
 
            foreach (var directory in Directory.GetDirectories(sourceDir)) 
            { 
                 Copy(directory, Path.Combine(targetDir, Path.GetFileName(directory))); 
            } 
        }
    }
}
