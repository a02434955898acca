using System;
using System.Diagnostics;
using System.IO;
using System.Linq;

namespace ComReg
{
    class Program
    {
        enum RegistrationMode { Register = 0, Unregister = 1 }
        static void Main(string[] args)
        {
            // Echoes the arguments joined by spaces, with a trailing space after the last one.
            var commandLine = args.Aggregate(string.Empty, (current, argument) => current + argument + " ");

            Console.WriteLine(commandLine);

            // Accepted counts are /path value (2), with /u (3), with /pre (4), and with both (5); any
            // other count shows help and exits.
            if (args.Length < 2 || args.Length > 5)
            {
                OutputHelp();
                return;
            }

            //path to dlls
            string path = string.Empty;
            //prefix before .dll
            string prefix = string.Empty;
            //default register command
            RegistrationMode commandMode = RegistrationMode.Register;

            //parse arguments
            try
            {
                for (int i = 0; i < args.Length; i++)
                {
                    string arg = args[i];
                    // Unknown arguments fall through every branch and are ignored.
                    if (arg.ToLower() == "/u")
                    {
                        commandMode = RegistrationMode.Unregister;
                        //next iteration
                    }
                    else if (arg.ToLower() == "/path")
                    {
                        //path needs to be defined after the parameter /path
                        if (i + 1 < args.Length)
                        {
                            path = args[i + 1];
                            // Skips the value just consumed so it is not parsed as a switch.
                            i++;
                        }
                        else
                            throw new Exception("Missing argument for path (/path)");
                    }
                    else if (arg.ToLower() == "/pre")
                    {
                        //prefix needs to be defined after the parameter /pre
                        if (i + 1 < args.Length)
                        {
                            prefix = args[i + 1];
                            i++;
                        }
                        else
                            throw new Exception("Missing argument for dll prefix (/pre)");
                    }
                }
            }
            catch (Exception ex)
            {
                OutputHelp();

                throw ex;
            }

            // Quotes are stripped because a trailing backslash before a closing quote, as in
            // "C:\dir\", leaves a literal quote inside the argument.
            path = path.Replace("\"", "");

            Console.Write("Destination path: " + path);

            if (!Directory.Exists(path))
            {
                Console.Write("Directory does not exist: " + path);
                return;
            }

            //default register command
            string arguments = "/s ";
            //add parameter /u to unregister dlls
            if (commandMode == RegistrationMode.Unregister)
                arguments += "/u ";

            var directory = new DirectoryInfo(path);
            //iterate throug all dll file in the given directory with the given prefix
            foreach (var file in directory.GetFiles(prefix + "*.dll"))
            {
                using var process = new Process();

                // The path is wrapped in quotes so regsvr32 reads a folder or file name with
                // spaces as one argument; /s suppresses its message boxes.
                process.StartInfo = new ProcessStartInfo(Path.Combine(Environment.SystemDirectory, "regsvr32.exe"), arguments + "\"" + file.FullName + "\"") { UseShellExecute = true, CreateNoWindow = true };

                // Start only reports whether regsvr32 was launched, not whether registration
                // succeeded; nothing waits for the exit code, so several instances may run at
                // once.
                var success = process.Start();
                Console.WriteLine("Process exit: " + (success ? "success" : "No success"));

                //let just pause for 5 seconds
                //sometimes error while executing modifies the output of
                //other files while using on command prompt with && connectors
                if (!success)
                    System.Threading.Thread.Sleep(5000);
            }
        }

        private static void OutputHelp()
        {
            Console.WriteLine("/path - required path where the dlls are");
            Console.WriteLine("/pre - optional prefix used for prefix*.dll to register dlls");
            Console.WriteLine("/u - optional unregister");
        }
    }
}
