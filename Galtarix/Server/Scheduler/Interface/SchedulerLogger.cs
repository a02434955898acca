using System;
using System.Globalization;
using System.IO;

namespace Galtarix.Server.Scheduler.Interface
{
    /// <summary>
    /// The scheduler's log. Lines of the extraction processes go to ExtractionProcess.log beside
    /// the program: time, level, process id and message.
    /// </summary>
    public class SchedulerLogger
    {
        private static readonly object _lock = new object();
        private static SchedulerLogger _instance;

        private SchedulerLogger()
        {
            ExtractionProcessLogFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExtractionProcess.log");
        }

        public string ExtractionProcessLogFile { get; private set; }

        public static SchedulerLogger GetInstance()
        {
            lock (_lock)
            {
                return _instance ?? (_instance = new SchedulerLogger());
            }
        }

        public void LogExtractionProcess(LogLevel level, int processId, string message)
        {
            var line = string.Format(CultureInfo.InvariantCulture, "{0:yyyy-MM-dd HH:mm:ss.fff}\t{1}\t{2}\t{3}{4}",
                DateTime.Now, level, processId, message, Environment.NewLine);

            lock (_lock)
            {
                File.AppendAllText(ExtractionProcessLogFile, line);
            }
        }
    }
}
