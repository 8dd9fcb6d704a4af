// Stand-in for the backup service behind IDesktopAppService (the desktop app's Windows service): hosts
// DesktopAppServiceStandIn on a loopback net.tcp address, without transport security, as the desktop
// app's channel expects.
using System;
using System.Net;
using System.Net.Sockets;
using System.ServiceModel;
using PRINORA.Channel.Contract.OperationContract;

namespace BackupServiceStandIn
{
    public sealed class BackupServiceHost : IDisposable
    {
        private readonly ServiceHost _host;

        /// <summary>
        /// Starts the service on 127.0.0.1 at the port given, or at a free port when port is 0.
        /// </summary>
        public BackupServiceHost(int port = 0, TimeSpan? stepDelay = null)
        {
            if (port == 0)
                port = FreePort();
            Address = $"net.tcp://127.0.0.1:{port}/DesktopAppService";
            Service = new DesktopAppServiceStandIn(stepDelay ?? TimeSpan.FromMilliseconds(300));
            _host = new ServiceHost(Service, new Uri(Address));
            var binding = new NetTcpBinding(SecurityMode.None) { MaxReceivedMessageSize = 64 * 1024 * 1024 };
            _host.AddServiceEndpoint(typeof(IDesktopAppService), binding, "");
            _host.Open();
        }

        public string Address { get; }

        public DesktopAppServiceStandIn Service { get; }

        public void Dispose()
        {
            try
            {
                _host.Close(TimeSpan.FromSeconds(2));
            }
            catch (CommunicationException)
            {
                _host.Abort();
            }
            catch (TimeoutException)
            {
                _host.Abort();
            }
        }

        /// <summary>
        /// Stops the service at once, dropping the open connections. The listeners are closed first:
        /// Mono's net.tcp listener, aborted while still open, restarts its pending accept on the stopped
        /// socket from a pool thread, and the unhandled "Not listening" ends the process.
        /// </summary>
        public void Kill()
        {
            foreach (var dispatcher in _host.ChannelDispatchers)
                dispatcher.Listener.Close(TimeSpan.FromSeconds(2));
            _host.Abort();
        }

        private static int FreePort()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            var port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            return port;
        }

        /// <summary>
        /// Runs the service until Enter is pressed: BackupService.exe [port] (8733 by default).
        /// </summary>
        public static void Main(string[] args)
        {
            var port = args.Length > 0 ? int.Parse(args[0]) : 8733;
            using (var host = new BackupServiceHost(port))
            {
                Console.WriteLine($"Backup service stand-in listening on {host.Address}. Press Enter to stop.");
                Console.ReadLine();
            }
        }
    }
}
