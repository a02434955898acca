/*
 * Tests the extraction process program and its ExtractionProcessImpl service inside this test
 * process, plus two tests that run the ParentWatch.exe helper as a separate process. The static
 * constructor points Mono's registry at a temporary folder and sets SnapShotPath, so snapshots
 * land under Root. Tests share process-wide state: the license switch, Program.ServiceQuitSignal,
 * Console.Out and the one extraction log file, so parallel runs are turned off. NewService
 * licenses the engine and then initializes it, NewTask and MakeFolder build tasks over throwaway
 * batch folders, and LogLength with LogSince reads only log text written after a saved offset.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.IO.Pipes;
using System.Linq;
using System.ServiceModel;
using System.Threading;
using System.Xml.Linq;
using Microsoft.Win32;
using Xunit;

using Galtarix.Server.Extraction;
using Galtarix.Server.ExtractionProcess;
using Galtarix.Server.Scheduler.Interface;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ExtractionProcess.Tests
{
    /// <summary>
    /// A Mono client cannot reach a named-pipe host, so the tests do the scheduler's part in this
    /// process: Main runs on a thread, calls go to an ExtractionProcessImpl made with its constructor.
    /// </summary>
    public class ExtractionProcessTests
    {
        /// <summary>
        /// Root is made once per run and shared by every test, so paths inside it need their own
        /// GUIDs.
        /// </summary>
        private static readonly string Root = Path.Combine(Path.GetTempPath(), "ExtractionProcessTests_" + Guid.NewGuid().ToString("N"));
        private static readonly string SnapShots = Path.Combine(Root, "snapshots");

        static ExtractionProcessTests()
        {
            // HKLM is moved to a temporary folder before the registry is first touched.
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Root, "registry"));
            // The static constructor runs before any test touches the class, so the environment
            // variable above is in place before the first registry access.
            using (var hklm = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64))
            using (var key = hklm.CreateSubKey(@"SOFTWARE\Galtarix\Transformation\4.0\Server"))
            {
                // The snapshot assertions below look for folders under SnapShots, so the code
                // under test takes its snapshot root from this value.
                key.SetValue("SnapShotPath", SnapShots);
            }
        }

        [Fact]
        public void Main_OpensHost_SignalsEvent_AndQuitProcessEndsIt()
        {
            // A fresh name per run keeps the named event from matching one left by another run.
            var eventName = "ep_ready_" + Guid.NewGuid().ToString("N");
            var output = new StringWriter();
            var console = Console.Out;
            // Console.Out is process-wide, so it is restored in finally even when an assertion
            // fails.
            Console.SetOut(output);
            try
            {
                // A manual-reset event starts unsignaled. Main gets its name as the second
                // argument and signals it once it is ready.
                using (var ready = new EventWaitHandle(false, EventResetMode.ManualReset, eventName))
                {
                    var address = PipeAddress();
                    var main = StartMain(address, eventName);
                    Assert.True(ready.WaitOne(TimeSpan.FromSeconds(30)), "launcher event not set");
                    Assert.True(main.IsAlive);

                    // QuitProcess on a separate service object ends Main on the other thread,
                    // because they share the process.
                    NewService(false).QuitProcess();

                    Assert.True(main.Join(TimeSpan.FromSeconds(30)), "Main did not end");
                    // Called only after Main has ended, to free the pipe wait described on
                    // ReleasePipe.
                    ReleasePipe(address);
                }
            }
            finally
            {
                Console.SetOut(console);
            }
            Assert.Contains("Terminating...", output.ToString());
        }

        [Fact]
        public void Main_MissingAddressEndsWithError_UnknownEventIsOnlyAWarning()
        {
            // The offset keeps lines from earlier tests out of the check. Log lines are
            // tab-separated, with the process id as the third field.
            var log = LogLength();
            Program.Main(new string[0]);
            Assert.Contains("\tError\t" + Process.GetCurrentProcess().Id + "\tError in Main:", LogSince(log));

            log = LogLength();
            var address = PipeAddress();
            // An event name nobody created should give a warning only, with Main still serving.
            var main = StartMain(address, "no_such_event_" + Guid.NewGuid().ToString("N"));
            Assert.True(SpinWait.SpinUntil(() => LogSince(log).Contains("\tWarning\t"), TimeSpan.FromSeconds(30)));
            Assert.Contains("but mutex is not created", LogSince(log));
            // Gives Main time to end if the warning stopped it, before IsAlive is checked.
            Thread.Sleep(200);
            Assert.True(main.IsAlive, "Main must keep serving without the event");

            NewService(false).QuitProcess();
            Assert.True(main.Join(TimeSpan.FromSeconds(30)));
            ReleasePipe(address);
        }

        [Fact]
        public void InitializeProcess_LicenceIsRefused_UnknownParentFaults()
        {
            var log = LogLength();
            var service = NewService(false);
            // InitializeProcess finishes even while unlicensed; the refusal comes only when a task
            // is processed.
            Assert.Contains("End InitializeProcess", LogSince(log));

            var task = service.ProcessTask(NewTask(eTask.ProcessDocument, MakeFolder(1, 2)), false);
            Assert.Equal(eReturnCode.Failed, task.ErrorCode);
            Assert.Contains("not licensed", task.ErrorMessage);

            // "true" exits at once, which gives the id of a process no longer running.
            // InitializeProcess with it as parent must fault.
            var ended = Process.Start(new ProcessStartInfo("true") { UseShellExecute = false });
            ended.WaitForExit();
            Assert.Throws<FaultException>(() => new ExtractionProcessImpl().InitializeProcess(Settings(ended.Id)));
        }

        [Fact]
        public void BatchScripts_ReportModifications_AndTrackActionItems()
        {
            var service = NewService(true);
            var folder = MakeFolder(2, 1);
            // Each value lists the three modification flags in the order named in the comment.
            var expected = new Dictionary<eTask, bool[]>
            {
                // BatchStructureModified, FolderFieldsModified, DocumentFieldsModified
                { eTask.OpenBatchProcess, new[] { false, false, true } },
                { eTask.DoFoldering, new[] { true, true, false } },
                { eTask.CloseBatchProcess, new[] { false, false, true } }
            };
            foreach (var kind in expected.Keys)
            {
                // The tracking file goes into a folder the test never creates.
                var tracking = Path.Combine(Root, "tracking_" + Guid.NewGuid().ToString("N"), "items.xml");
                var task = NewTask(kind, folder);
                task.TrackActionItems = true;
                task.TrackingFilename = tracking;

                task = service.ProcessTask(task, false);

                Assert.Equal(eReturnCode.Success, task.ErrorCode);
                Assert.Equal(expected[kind], new[] { task.BatchStructureModified, task.FolderFieldsModified, task.DocumentFieldsModified });
                // Each of the three task kinds must write exactly two ActionItem elements.
                Assert.Equal(2, XDocument.Load(tracking).Root.Elements("ActionItem").Count());
            }

            // An existing tracking file is replaced; without TrackActionItems none is written.
            var existing = Path.Combine(Root, "existing.xml");
            // "old" is not XML, so the later load succeeds only if the file was rewritten.
            File.WriteAllText(existing, "old");
            var replaced = NewTask(eTask.OpenBatchProcess, folder);
            replaced.TrackActionItems = true;
            replaced.TrackingFilename = existing;
            service.ProcessTask(replaced, false);
            Assert.Equal(2, XDocument.Load(existing).Root.Elements("ActionItem").Count());

            var untracked = NewTask(eTask.OpenBatchProcess, folder);
            // The file name is set but TrackActionItems stays false, so no file may appear.
            untracked.TrackingFilename = Path.Combine(Root, "untracked.xml");
            service.ProcessTask(untracked, false);
            Assert.False(File.Exists(untracked.TrackingFilename));
        }

        [Fact]
        public void ProcessDocument_CountsPages_RecordsMetrics_AndSavesSnapshots()
        {
            var service = NewService(true);
            // One document and five page files.
            var folder = MakeFolder(1, 5);
            var task = NewTask(eTask.ProcessDocument, folder);
            // The folder has 5 page files and PageCount is 3; both totals are expected to be 5. In
            // the second run PageCount 8 gives a total of 8.
            task.PageCount = 3;

            task = service.ProcessTask(task, false);

            Assert.Equal(eReturnCode.Success, task.ErrorCode);
            Assert.Equal(5, task.ProcessedInfo.TotalPageCount);
            Assert.Equal(5, task.ProcessedInfo.ProcessedPageCount);
            Assert.Equal(Process.GetCurrentProcess().Id, task.Metrics.ExtractionProcessId);
            Assert.Single(task.Metrics.DocumentMetrics);
            Assert.True(task.Metrics.ExtractionProcessEnd >= task.Metrics.ExtractionProcessStart);

            // folder is the path of folder.xfd, so the snapshot is named after the folder_<guid>
            // directory that holds it.
            var snapshot = Path.Combine(SnapShots, "ProcessDocument_" + Path.GetFileName(Path.GetDirectoryName(folder)));
            // 7 files: 1 document, 5 pages and folder.xfd.
            Assert.Equal(7, Directory.GetFiles(snapshot).Length);

            // A second snapshot of the same folder does not overwrite the first.
            task = NewTask(eTask.ProcessDocument, folder);
            task.PageCount = 8;
            task = service.ProcessTask(task, false);
            Assert.Equal(8, task.ProcessedInfo.TotalPageCount);
            // The pattern name* matches the first snapshot folder and the second one, which must
            // have a different name.
            Assert.Equal(2, Directory.GetDirectories(SnapShots, Path.GetFileName(snapshot) + "*").Length);

            // Page counts do not carry over to a document without pages.
            task = service.ProcessTask(NewTask(eTask.ProcessDocument, MakeFolder(1, 0)), false);
            // A folder with no page files must give no ProcessedInfo, not the 8 pages left from
            // the task before.
            Assert.Null(task.ProcessedInfo);

            // Nor from a document whose processing failed after its pages were reported.
            ProcessedPagesEventHandler fail = pages => throw new IOException("page store failed");
            // The private engine field is reached by reflection, so a handler that throws can make
            // processing fail after pages were reported.
            Engine(service).ProcessedPages += fail;
            Assert.Equal(eReturnCode.Failed, service.ProcessTask(NewTask(eTask.ProcessDocument, folder), false).ErrorCode);
            // The handler is removed so that later tasks succeed.
            Engine(service).ProcessedPages -= fail;
            task = service.ProcessTask(NewTask(eTask.ProcessDocument, MakeFolder(1, 2)), false);
            // Expects 2, the page count of this folder, not 5 from the failed task.
            Assert.Equal(2, task.ProcessedInfo.ProcessedPageCount);
        }

        [Fact]
        public void DocumentTasks_Separate_LearnOnline_GeneratePdf()
        {
            var service = NewService(true);
            var folder = MakeFolder(2, 1);
            var name = Path.GetFileName(Path.GetDirectoryName(folder));

            var separate = NewTask(eTask.SeparateDocument, folder);
            // The learning task below sets no GlobalDocumentID yet expects doc1.xdc, so this step
            // must run first.
            separate.GlobalDocumentID = "doc1";
            Assert.Equal(eReturnCode.Success, service.ProcessTask(separate, false).ErrorCode);
            Assert.True(Directory.Exists(Path.Combine(SnapShots, "Separate_" + name)));

            var learn = NewTask(eTask.OnlineLearning, folder);
            learn.OnlineLearningPath = Path.Combine(Root, "oll_" + name);
            Assert.Equal(eReturnCode.Success, service.ProcessTask(learn, false).ErrorCode);
            Assert.True(File.Exists(Path.Combine(learn.OnlineLearningPath, "doc1.xdc")));
            // The folder is saved before learning, the online-learning folder after it.
            Assert.Equal(4, Directory.GetFiles(Path.Combine(SnapShots, "Before_OnlineLearning_" + name)).Length);
            // The name is "Updated_OLLPath_" plus the last part of OnlineLearningPath. Before
            // learning there are 4 files: 2 documents, 1 page and folder.xfd.
            Assert.Equal(2, Directory.GetFiles(Path.Combine(SnapShots, "Updated_OLLPath_oll_" + name)).Length);

            var pdf = NewTask(eTask.PdfGeneration, folder);
            // For PDF generation Data holds the output path, and the file must begin with the PDF
            // header.
            pdf.Data = Path.Combine(Root, name + ".pdf");
            Assert.Equal(eReturnCode.Success, service.ProcessTask(pdf, false).ErrorCode);
            Assert.StartsWith("%PDF", File.ReadAllText(pdf.Data));
            Assert.True(Directory.Exists(Path.Combine(SnapShots, "PdfGeneration_" + name)));
        }

        [Fact]
        public void FuzzySearch_ReturnsMatchingRows_UpToMaxResultRows()
        {
            var service = NewService(true);
            // The folder holds only folder.xfd; the search uses Data and DbData alone.
            var task = NewTask(eTask.FuzzySearch, MakeFolder(0, 0));
            task.Data = "smith";
            task.MaxResultRows = 2;
            task.DbData = new List<string[]>
            {
                new[] { "1", "John Smith" }, new[] { "2", "Ann Miller" }, new[] { "3", "Smithers" }, new[] { "4", "Bob SMITH" }
            };

            task = service.ProcessTask(task, false);

            Assert.Equal(eReturnCode.Success, task.ErrorCode);
            // Three of the four rows contain "smith" when case is ignored. With MaxResultRows 2
            // the expected result is rows 1 and 3, in input order.
            Assert.Equal(new[] { "1", "3" }, task.DbData.Select(row => row[0]));
        }

        [Fact]
        public void ProcessTask_RefusesNullTaskOrMetrics_AndReportsUnknownTaskState()
        {
            var service = NewService(true);
            // A null task or null Metrics throws ArgumentNullException instead of giving a failed
            // task.
            Assert.Throws<ArgumentNullException>(() => service.ProcessTask(null, false));
            var task = NewTask(eTask.ProcessDocument, MakeFolder(1, 1));
            task.Metrics = null;
            Assert.Throws<ArgumentNullException>(() => service.ProcessTask(task, false));

            // 99 is not a named eTask value. The task fails with the number in its message, and
            // its end time is still recorded.
            task = service.ProcessTask(NewTask((eTask)99, MakeFolder(1, 1)), false);
            Assert.Equal(eReturnCode.Failed, task.ErrorCode);
            Assert.Equal("Unknown TaskState: 99", task.ErrorMessage);
            Assert.NotNull(task.Metrics.ExtractionProcessEnd);
        }

        [Fact]
        public void SetNumberOfOCRProcesses_AndDeinitializeProject_ReachTheEngine()
        {
            var service = NewService(true);
            var engine = Engine(service);

            service.SetNumberOfOCRProcesses(4);
            // The count goes straight to the engine, and 0 is refused with a FaultException.
            Assert.Equal(4, engine.MaximumRecognitionProcesses);
            Assert.Throws<FaultException>(() => service.SetNumberOfOCRProcesses(0));

            // Processing a document loads the project, so DeinitializeProject has one to unload.
            service.ProcessTask(NewTask(eTask.ProcessDocument, MakeFolder(1, 1)), false);
            Assert.NotNull(engine.LoadedProject);
            service.DeinitializeProject();
            Assert.Null(engine.LoadedProject);
        }

        [Fact]
        public void QuitProcess_AfterFailedInitializeProcess_DeinitializesAndSignalsQuit()
        {
            ExtractionServer.LicenseForTest(true);
            var service = new ExtractionProcessImpl();
            var settings = Settings(Process.GetCurrentProcess().Id);
            // Zero recognition processes makes InitializeProcess fault even though the engine is
            // licensed.
            settings.NumberOfRecognitionProcesses = 0;
            Assert.Throws<FaultException>(() => service.InitializeProcess(settings));

            service.QuitProcess();

            Assert.False(Engine(service).Licensed);
            // WaitOne(0) checks the static quit signal without blocking.
            Assert.True(Program.ServiceQuitSignal.WaitOne(0), "quit signal not set");
        }

        [Fact]
        public void ParentProcessExit_EndsTheExtractionProcess()
        {
            // sleep 3 plays a parent that lives for three seconds.
            var parent = Process.Start(new ProcessStartInfo("sleep", "3") { UseShellExecute = false });
            var helper = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ParentWatch.exe");
            // The helper gets a pipe address and the parent's id, with its own path quoted.
            var child = Process.Start(new ProcessStartInfo("mono", string.Format("\"{0}\" {1} {2}", helper, PipeAddress(), parent.Id))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            });
            try
            {
                Assert.True(child.WaitForExit(60000), "extraction process still runs after its parent ended");
                Assert.True(parent.HasExited);
                // The helper's output shows it initialized with the sleeping process as parent.
                Assert.Contains("InitializeProcess, Id: " + parent.Id, child.StandardOutput.ReadToEnd());
                // Offset 0 reads the whole log, because the helper writes to the same log file as
                // this process.
                Assert.Contains("\t" + child.Id + "\tTerminating... ", LogSince(0));
            }
            finally
            {
                // A child still running after a failed assertion is killed so it does not outlive
                // the test.
                if (!child.HasExited)
                {
                    child.Kill();
                }
            }
        }

        [Fact]
        public void Logger_KeepsEveryLineOfWritersInSeparateProcesses()
        {
            var log = LogLength();
            var helper = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ParentWatch.exe");
            var writers = Enumerable.Range(0, 3)
                .Select(_ => Process.Start(new ProcessStartInfo("mono", "\"" + helper + "\" log 500") { UseShellExecute = false }))
                .ToList();
            writers.ForEach(writer => Assert.True(writer.WaitForExit(60000)));

            var lines = LogSince(log).Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries).Select(line => line.Split('\t')).ToList();
            foreach (var writer in writers)
            {
                // Per process id, the lines with four fields must be exactly its 500 lines in
                // order. A lost or merged line breaks either the count or the field split.
                Assert.Equal(Enumerable.Range(0, 500).Select(i => "line " + i),
                    lines.Where(fields => fields.Length == 4 && fields[2] == writer.Id.ToString()).Select(fields => fields[3]));
            }
        }

        private static ExtractionServer Engine(ExtractionProcessImpl service)
        {
            // Reads the private _server field to get the service's engine.
            return (ExtractionServer)typeof(ExtractionProcessImpl)
                .GetField("_server", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)
                .GetValue(service);
        }

        private static Thread StartMain(params string[] args)
        {
            // A background thread does not keep the test process alive if Main never returns.
            var main = new Thread(() => Program.Main(args)) { IsBackground = true };
            main.Start();
            return main;
        }

        private static string PipeAddress()
        {
            // A new GUID per call gives every host its own pipe address.
            return "net.pipe://localhost/ExtractionProcessTests/" + Guid.NewGuid().ToString("N");
        }

        /// <summary>
        /// Mono's pipe host, once closed, still waits on the pipe for a client; one connection ends that
        /// wait, so that no thread is blocked there when xunit unloads the test domain (Mono aborts then).
        /// </summary>
        private static void ReleasePipe(string address)
        {
            // Turns the address path "/ExtractionProcessTests/<guid>" into the pipe name
            // "ExtractionProcessTests\<guid>". Connect throws TimeoutException if no server
            // answers within 5 seconds.
            using (var client = new NamedPipeClientStream(".", new Uri(address).AbsolutePath.Trim('/').Replace('/', '\\')))
            {
                client.Connect(5000);
            }
        }

        private static ExtractionProcessInfo Settings(int parentId)
        {
            // Two recognition processes let initialization pass. The given id is checked as the
            // parent that must be running.
            return new ExtractionProcessInfo
            {
                ImageCode = "image", XDocCode = "xdoc", ProjectCode = "project", RecognizerCode = "recognizer",
                NumberOfRecognitionProcesses = 2, ProcessID = parentId
            };
        }

        /// <summary>
        /// The stand-in engine refuses activation; only this call of the test switches it to licensed.
        /// </summary>
        private static ExtractionProcessImpl NewService(bool licensed)
        {
            // The license switch is static, so it holds for every service until set again.
            ExtractionServer.LicenseForTest(licensed);
            var service = new ExtractionProcessImpl();
            // The test process's own id serves as the parent, which is running, so the parent
            // check passes.
            service.InitializeProcess(Settings(Process.GetCurrentProcess().Id));
            return service;
        }

        private static SchedulerTask NewTask(eTask kind, string xFolderPath)
        {
            // ProjectPath names a file the tests never create.
            return new SchedulerTask
            {
                TaskState = kind, Metrics = new TaskMetrics(), XFolderPath = xFolderPath,
                ProjectPath = Path.Combine(Root, "project.fpr")
            };
        }

        /// <summary>
        /// A batch folder with its folder file, documents doc0.xdc.. and page files page0.tif..
        /// </summary>
        private static string MakeFolder(int documents, int pages)
        {
            // Each call makes a new GUID-named folder, so tasks share a batch folder only when a
            // test reuses the returned path.
            var dir = Directory.CreateDirectory(Path.Combine(Root, "folder_" + Guid.NewGuid().ToString("N"))).FullName;
            for (var i = 0; i < documents; i++)
            {
                File.WriteAllText(Path.Combine(dir, "doc" + i + ".xdc"), "<xdoc />");
            }
            for (var i = 0; i < pages; i++)
            {
                File.WriteAllText(Path.Combine(dir, "page" + i + ".tif"), "page");
            }
            // Returns the path of folder.xfd rather than its directory; snapshot names use that
            // file's parent.
            var folder = Path.Combine(dir, "folder.xfd");
            File.WriteAllText(folder, "<folder />");
            return folder;
        }

        private static long LogLength()
        {
            var file = new FileInfo(SchedulerLogger.GetInstance().ExtractionProcessLogFile);
            // A log that does not exist yet counts as length 0, so LogSince then reads from the
            // start.
            return file.Exists ? file.Length : 0;
        }

        private static string LogSince(long offset)
        {
            // OpenOrCreate gives empty text before anything is logged. FileShare.ReadWrite lets
            // the read happen while writers hold the file open.
            using (var stream = new FileStream(SchedulerLogger.GetInstance().ExtractionProcessLogFile, FileMode.OpenOrCreate, FileAccess.Read, FileShare.ReadWrite))
            {
                stream.Seek(offset, SeekOrigin.Begin);
                return new StreamReader(stream).ReadToEnd();
            }
        }
    }
}
