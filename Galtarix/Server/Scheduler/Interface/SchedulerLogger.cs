using System;
using System.Globalization;
using System.IO;
using System.Text;
using System.Threading;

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

            // Extraction processes of one installation share the file: wait for its lock, then append.
            lock (_lock)
            {
                using (var stream = new FileStream(ExtractionProcessLogFile, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite))
                {
                    while (true)
                    {
                        try { stream.Lock(0, long.MaxValue); break; }
                        catch (IOException) { Thread.Sleep(1); }
                    }
                    var bytes = Encoding.UTF8.GetBytes(line);
                    stream.Seek(0, SeekOrigin.End);
                    stream.Write(bytes, 0, bytes.Length);
                    stream.Flush();
                    stream.Unlock(0, long.MaxValue);
                }
            }
        }
    }
}
