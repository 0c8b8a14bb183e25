// Stand-in for Windows' service control manager (System.ServiceProcess), whose ServiceController
// Mono does not implement on Linux. Only what StartService and TestService call. A service's state
// is a one-word file (Stopped, Running, Paused, StartPending, ...) named after the service in the
// folder that the environment variable SERVICE_STATE_DIR names; no file means no such service.
using System.IO;
using System.Threading;

namespace System.ServiceProcess
{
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
    /// Thrown by WaitForStatus when the time runs out.
    /// </summary>
    public class TimeoutException : SystemException
    {
        public TimeoutException(string message) : base(message) { }
    }

    public class ServiceController
    {
        readonly string name;
        readonly string file;

        public ServiceController(string name)
        {
            this.name = name;
            file = Path.Combine(Environment.GetEnvironmentVariable("SERVICE_STATE_DIR") ?? ".", name);
        }

        public ServiceControllerStatus Status
        {
            get
            {
                if (!File.Exists(file))
                    throw new InvalidOperationException("Cannot open " + name + " service on computer '.'.");
                return (ServiceControllerStatus)Enum.Parse(typeof(ServiceControllerStatus), File.ReadAllText(file).Trim());
            }
        }

        public void WaitForStatus(ServiceControllerStatus desiredStatus, TimeSpan timeout)
        {
            DateTime end = DateTime.Now + timeout;
            while (Status != desiredStatus)
            {
                if (DateTime.Now > end)
                    throw new TimeoutException("Time out has expired and the operation has not been completed.");
                Thread.Sleep(250);
            }
        }

        public void Start() => Change(ServiceControllerStatus.Stopped, "start");

        public void Continue() => Change(ServiceControllerStatus.Paused, "resume");

        /// <summary>
        /// Sets the service running, as Windows does once it has started, if it is in state from.
        /// </summary>
        void Change(ServiceControllerStatus from, string verb)
        {
            if (Status != from)
                throw new InvalidOperationException("Cannot " + verb + " service " + name + " on computer '.'.");
            File.WriteAllText(file, ServiceControllerStatus.Running.ToString());
        }
    }
}
