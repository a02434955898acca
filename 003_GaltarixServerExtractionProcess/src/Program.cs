/*
 * Hosts ExtractionProcessImpl on a named-pipe endpoint at the address given as the first argument,
 * then blocks until ServiceQuitSignal is set. A second argument names an existing event that is
 * set once the host is open, so the launcher learns the endpoint is ready. However the wait ends
 * or fails, the finally block closes the host within one second and aborts it if closing throws.
 */
using System;
using System.Diagnostics;
using System.Security.AccessControl;
using System.ServiceModel;
using System.Threading;

using Galtarix.Server.Scheduler.Interface;

namespace Galtarix.Server.ExtractionProcess
{
    internal static class Program
    {
        /// <summary>
        /// Set by QuitProcess for a normal exit, or below when the ready event cannot be opened for
        /// lack of rights.
        /// </summary>
        public static readonly EventWaitHandle ServiceQuitSignal = new EventWaitHandle(false, EventResetMode.AutoReset);

        public static void Main(string[] args)
        {
            var logger = SchedulerLogger.GetInstance();
            ServiceHost host = null;

            try
            {
                host = new ServiceHost(typeof (ExtractionProcessImpl));
                // A missing argument throws here; the catch logs it and the finally closes the
                // host.
                var address = new Uri(args[0]);
                var binding = new NetNamedPipeBinding
                                   {
                                       ReceiveTimeout = new TimeSpan(24, 0, 0) // service can work 24 hours only
                                   };
                host.AddServiceEndpoint(typeof(IExtractionProcess), binding, address);
                host.Open();

                if (args.Length == 2)
                {
                    try
                    {
                        // Modify rights are the ones Set needs; a missing event is only a warning
                        // and the service keeps running.
                        EventWaitHandle.OpenExisting(args[1], EventWaitHandleRights.Modify).Set();
                    }
                    catch (WaitHandleCannotBeOpenedException ex)
                    {
                        logger.LogExtractionProcess(LogLevel.Warning, Process.GetCurrentProcess().Id,
                            string.Format("Extraction process is called with global mutex name \"{0}\", but mutex is not created.\n{1}",
                            args[1],
                            ex));
                    }
                    catch (UnauthorizedAccessException ex)
                    {
                        logger.LogExtractionProcess(LogLevel.Error, Process.GetCurrentProcess().Id, 
                            string.Format("Incorrect access rights to global mutex with the name \"{0}\".\n{1}",
                            args[1],
                            ex));
                        // Ends the wait at once, so the process shuts down right after opening the
                        // host.
                        ServiceQuitSignal.Set();
                    }
                }

                // Blocks this thread while service calls are handled until the signal is set.
                ServiceQuitSignal.WaitOne();
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex.Message);
                logger.LogExtractionProcess(LogLevel.Error, Process.GetCurrentProcess().Id, 
                    string.Format("Error in Main:\n{0}", ex.Message));

                var innerException = ex.InnerException;

                while (innerException != null)
                {
                    logger.LogExtractionProcess(LogLevel.Error, Process.GetCurrentProcess().Id, 
                        string.Format("(next) inner exception:\n{0}", innerException.Message));

                    innerException = innerException.InnerException;
                }
            }
            finally
            {
                Console.WriteLine("Terminating...");

                try
                {
                    if (host != null)
                    {
                        // Waits up to one second for open calls to finish before falling back to
                        // Abort.
                        host.Close(new TimeSpan(0, 0, 0, 1));
                    }
                }
                catch
                {
                    if (host != null)
                    {
                        host.Abort();
                    }
                }
            }
        }
    }
}
