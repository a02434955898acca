using System;
using System.Threading;

using Galtarix.Server.ExtractionProcess;
using Galtarix.Server.Scheduler.Interface;

namespace ParentWatch
{
    /// <summary>
    /// ParentWatch.exe &lt;pipe address&gt; &lt;parent process id&gt;: starts the extraction process's Main,
    /// initializes it with the given parent and waits; only the parent's exit ends this process.
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args[0] == "log")
            {
                // ParentWatch.exe log <count>: writes count lines through the logger, as an extraction process does.
                int count = int.Parse(args[1]), processId = System.Diagnostics.Process.GetCurrentProcess().Id;
                for (int i = 0; i < count; i++)
                    SchedulerLogger.GetInstance().LogExtractionProcess(LogLevel.Information, processId, "line " + i);
                return 0;
            }
            var main = new Thread(() => Galtarix.Server.ExtractionProcess.Program.Main(new[] { args[0] }));
            main.Start();

            var service = new ExtractionProcessImpl();
            service.InitializeProcess(new ExtractionProcessInfo { ProcessID = int.Parse(args[1]), NumberOfRecognitionProcesses = 1 });
            Console.WriteLine("watching");

            main.Join();
            return 0;
        }
    }
}
