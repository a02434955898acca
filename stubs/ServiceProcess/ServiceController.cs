// Stand-in for Windows' service control manager (System.ServiceProcess.ServiceController of the
// .NET Framework, which Mono does not implement). A service exists where the registry key
// HKLM\SYSTEM\CurrentControlSet\Services\<name> exists; its state is the value "Status" there
// (ServiceControllerStatus name, Stopped when absent), and "Start" = 4 marks it disabled, as on
// Windows. Start and Stop change the state at once; no program is run.
using System.Threading;
using Microsoft.Win32;

namespace System.ServiceProcess
{
    public class ServiceController : System.ComponentModel.Component
    {
        private const string ServicesKey = @"SYSTEM\CurrentControlSet\Services\";
        private const string StatusValue = "Status";
        private const int StartDisabled = 4;

        private ServiceControllerStatus? _status;

        public string ServiceName { get; set; }

        /// <summary>
        /// State as last read; read again after Refresh. Throws InvalidOperationException for a
        /// service that does not exist.
        /// </summary>
        public ServiceControllerStatus Status
        {
            get
            {
                if (!_status.HasValue)
                {
                    using (RegistryKey key = OpenService(false))
                    {
                        _status = ReadStatus(key);
                    }
                }
                return _status.Value;
            }
        }

        public void Refresh()
        {
            _status = null;
        }

        public void Start()
        {
            using (RegistryKey key = OpenService(true))
            {
                if (Convert.ToInt32(key.GetValue("Start", 2)) == StartDisabled)
                    throw new InvalidOperationException(string.Format("Cannot start service {0} on computer '.'. The service cannot be started, either because it is disabled or because it has no enabled devices associated with it.", ServiceName));
                if (ReadStatus(key) != ServiceControllerStatus.Stopped)
                    throw new InvalidOperationException(string.Format("Cannot start service {0} on computer '.'. An instance of the service is already running.", ServiceName));
                key.SetValue(StatusValue, ServiceControllerStatus.Running.ToString());
            }
            _status = null;
        }

        public void Stop()
        {
            using (RegistryKey key = OpenService(true))
            {
                if (ReadStatus(key) == ServiceControllerStatus.Stopped)
                    throw new InvalidOperationException(string.Format("Cannot stop {0} service on computer '.'. The service has not been started.", ServiceName));
                key.SetValue(StatusValue, ServiceControllerStatus.Stopped.ToString());
            }
            _status = null;
        }

        /// <summary>
        /// Waits until the service has the given state; throws System.ServiceProcess.TimeoutException
        /// when <paramref name="timeout"/> passes first.
        /// </summary>
        public void WaitForStatus(ServiceControllerStatus desiredStatus, TimeSpan timeout)
        {
            DateTime end = DateTime.UtcNow + timeout;
            Refresh();
            while (Status != desiredStatus)
            {
                if (DateTime.UtcNow >= end)
                    throw new TimeoutException("Time out has expired and the operation has not been completed.");
                Thread.Sleep(250);
                Refresh();
            }
        }

        private static ServiceControllerStatus ReadStatus(RegistryKey key)
        {
            string value = key.GetValue(StatusValue) as string;
            return string.IsNullOrEmpty(value)
                ? ServiceControllerStatus.Stopped
                : (ServiceControllerStatus)Enum.Parse(typeof(ServiceControllerStatus), value, true);
        }

        private RegistryKey OpenService(bool writable)
        {
            RegistryKey key = string.IsNullOrEmpty(ServiceName) ? null : Registry.LocalMachine.OpenSubKey(ServicesKey + ServiceName, writable);
            if (key == null)
                throw new InvalidOperationException(string.Format("Cannot open {0} service on computer '.'.", ServiceName));
            return key;
        }
    }

    public enum ServiceControllerStatus
    {
        Stopped = 1,
        StartPending = 2,
        StopPending = 3,
        Running = 4,
        ContinuePending = 5,
        PausePending = 6,
        Paused = 7
    }

    /// <summary>
    /// Thrown by WaitForStatus when the time is up.
    /// </summary>
    public class TimeoutException : SystemException
    {
        public TimeoutException(string message) : base(message)
        {
        }
    }
}
