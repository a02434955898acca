/*
 * Runs ComReg.exe under mono in a fresh temporary folder and checks the register and unregister
 * requests it causes. The constructor copies ComReg.exe and regsvr32.exe into a bin folder.
 * regsvr32.exe writes regsvr32.log beside itself, so each test has a log of its own, and Dispose
 * deletes the whole folder. Each test builds a DLL folder, runs ComReg, then polls the log,
 * because ComReg returns before its regsvr32 processes finish.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using Xunit;

namespace ComReg.Tests
{
    /// <summary>
    /// Runs ComReg.exe as users run it: from its output folder, where the regsvr32 stand-in records
    /// each request in regsvr32.log.
    /// </summary>
    public class ComRegTests : IDisposable
    {
        private readonly string _binFolder;
        private readonly string _work;
        private readonly string _log;

        public ComRegTests()
        {
            // The "N" format gives 32 hex digits without hyphens. xunit makes a new instance for
            // each test, so no two tests share a folder or a log.
            _work = Path.Combine(Path.GetTempPath(), "comreg-" + Guid.NewGuid().ToString("N"));
            _binFolder = Path.Combine(_work, "bin");
            Directory.CreateDirectory(_binFolder);
            var source = AppDomain.CurrentDomain.BaseDirectory;
            // Both programs go into one folder, so the log that regsvr32.exe writes in its own
            // base directory lands at _log.
            foreach (var name in new[] { "ComReg.exe", "regsvr32.exe" })
                File.Copy(Path.Combine(source, name), Path.Combine(_binFolder, name));
            _log = Path.Combine(_binFolder, "regsvr32.log");
        }

        public void Dispose()
        {
            // The recursive delete also removes the DLL folder and the log.
            Directory.Delete(_work, true);
        }

        private string RunComReg(params string[] args)
        {
            // The arguments are joined with single spaces and no quotes, so each one must be free
            // of spaces to arrive as one argument.
            var info = new ProcessStartInfo("mono", "ComReg.exe " + string.Join(" ", args))
            {
                WorkingDirectory = _binFolder,
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            using (var process = Process.Start(info))
            {
                // Standard output is read to the end before WaitForExit. Waiting first could block
                // for good once the redirected pipe's buffer is full.
                string output = process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                return output;
            }
        }

        private string MakeDllFolder(params string[] names)
        {
            // Each call uses the same "dlls" folder, and every test here calls this once. The
            // files are empty because only their names reach the log.
            var folder = Path.Combine(_work, "dlls");
            Directory.CreateDirectory(folder);
            foreach (var name in names)
                File.WriteAllText(Path.Combine(folder, name), "");
            return folder;
        }

        /// <summary>ComReg does not wait for regsvr32, so the log is read once it has all lines.</summary>
        private string[] WaitForRequests(int count)
        {
            // Polls every 200 ms for up to 30 seconds. On timeout it returns whatever lines it
            // last read, so the caller's assertion then fails on the count.
            var watch = Stopwatch.StartNew();
            string[] lines = new string[0];
            while (watch.Elapsed < TimeSpan.FromSeconds(30))
            {
                if (File.Exists(_log))
                {
                    lines = File.ReadAllLines(_log);
                    if (lines.Length >= count)
                        break;
                }
                System.Threading.Thread.Sleep(200);
            }
            // The regsvr32 processes append in any order, so the lines are sorted. The expected
            // lists are written in the same ascending order.
            Array.Sort(lines);
            return lines;
        }

        [Fact]
        public void RegistersEveryDllOfTheFolder()
        {
            // One regsvr32 starts per DLL at once: every request must reach the log.
            var dlls = Enumerable.Range(10, 12).Select(i => "Gx" + i + ".dll").ToArray();
            // The range gives Gx10 to Gx21, all two-digit, so their sorted order matches the order
            // they are built in. notes.txt must not be registered.
            var folder = MakeDllFolder(dlls.Concat(new[] { "notes.txt" }).ToArray());

            RunComReg("/path", folder);

            // Twelve lines are expected, each "register " followed by the full path of a DLL.
            Assert.Equal(dlls.Select(dll => "register " + Path.Combine(folder, dll)), WaitForRequests(12));
        }

        [Fact]
        public void PrefixPicksOnlyMatchingDllsAndSlashUUnregisters()
        {
            // "/pre Gx" should pick GxOne.dll and GxTwo.dll and leave Other.dll out.
            var folder = MakeDllFolder("GxOne.dll", "GxTwo.dll", "Other.dll");

            RunComReg("/path", folder, "/pre", "Gx", "/u");

            Assert.Equal(new[] { "unregister " + Path.Combine(folder, "GxOne.dll"), "unregister " + Path.Combine(folder, "GxTwo.dll") },
                WaitForRequests(2));

            // /path and /u alone, three arguments: every DLL of the folder is unregistered.
            RunComReg("/path", folder, "/u");

            // The second run appends to the same log: 2 earlier lines and 3 new ones make 5.
            // Sorting puts the repeated GxOne and GxTwo lines next to each other.
            Assert.Equal(new[] { "GxOne.dll", "GxOne.dll", "GxTwo.dll", "GxTwo.dll", "Other.dll" }.Select(dll => "unregister " + Path.Combine(folder, dll)),
                WaitForRequests(5));
        }

        [Fact]
        public void WrongArgumentCountPrintsHelp()
        {
            // A lone argument gets the help text. No log file shows that no regsvr32 ran.
            var output = RunComReg("/path");

            Assert.Contains("/path - required path where the dlls are", output);
            Assert.False(File.Exists(_log));
        }

        [Fact]
        public void MissingFolderPrintsItsMessage()
        {
            // This path under the work folder is never created.
            var missing = Path.Combine(_work, "missing");

            var output = RunComReg("/path", missing);

            Assert.Contains("Directory does not exist: " + missing, output);
            Assert.False(File.Exists(_log));
        }
    }
}
