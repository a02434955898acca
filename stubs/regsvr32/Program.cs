// Stand-in for Windows' regsvr32.exe, which this machine lacks (there is no COM here).
// It registers nothing: it records each request it gets ("register <file>" or
// "unregister <file>") as one line of regsvr32.log beside itself.
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace Regsvr32Stub
{
    static class Program
    {
        static int Main(string[] args)
        {
            // regsvr32's switches are /u /s /i[:cmdline] /n /c; anything else (a Unix path starts
            // with "/" too) is a file.
            Func<string, bool> isSwitch = a => Regex.IsMatch(a, "^/[usinc](:.*)?$", RegexOptions.IgnoreCase);
            var switches = args.Where(isSwitch).Select(a => a.ToLowerInvariant()).ToList();
            var files = args.Where(a => !isSwitch(a)).ToList();
            if (files.Count == 0)
                return 1;

            string mode = switches.Contains("/u") ? "unregister" : "register";
            string log = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "regsvr32.log");
            // ComReg starts one instance per file at once: each waits for the file's lock, then appends.
            using (var stream = new FileStream(log, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite))
            {
                while (true)
                {
                    try { stream.Lock(0, long.MaxValue); break; }
                    catch (IOException) { Thread.Sleep(10); }
                }
                var text = string.Concat(files.Select(file => mode + " " + file.Trim('"') + Environment.NewLine));
                var bytes = Encoding.UTF8.GetBytes(text);
                stream.Seek(0, SeekOrigin.End);
                stream.Write(bytes, 0, bytes.Length);
                stream.Flush();
                stream.Unlock(0, long.MaxValue);
            }
            return 0;
        }
    }
}
