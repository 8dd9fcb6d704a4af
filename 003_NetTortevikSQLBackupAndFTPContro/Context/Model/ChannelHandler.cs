using System;
using System.ServiceModel;
using NLog;
using PRINORA.Channel.Contract.OperationContract;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// The channel to the backup service: a duplex WCF channel over net.tcp to the address in the
    /// settings, subscribed to the service's callbacks. A faulted or closed channel is replaced on
    /// the next use; Reopen replaces it at once.
    /// </summary>
    public class ChannelHandler : IDesktopChannel, IDisposable
    {
        private readonly object _syncRoot = new object();
        private readonly AppSettings _settings;
        private readonly ICallbackDesktopAppService _callback;
        private DuplexChannelFactory<IDesktopAppService> _factory;
        private IDesktopAppService _clientService;
        private string _subscriptionId;

        public ChannelHandler(AppSettings settings, ICallbackDesktopAppService callback)
        {
            _settings = settings;
            _callback = callback;
        }

        public IDesktopAppService ClientService
        {
            get
            {
                lock (_syncRoot)
                {
                    var state = (_clientService as ICommunicationObject)?.State;
                    if (state == null || state == CommunicationState.Faulted || state == CommunicationState.Closed)
                        Open();
                    return _clientService;
                }
            }
        }

        public void Reopen()
        {
            lock (_syncRoot)
            {
                Log.Info("Reopen. Address: \"{0}\"", _settings.ServiceAddress);
                Open();
            }
        }

        public void Dispose()
        {
            lock (_syncRoot)
            {
                if (_clientService != null && _subscriptionId != null
                    && ((ICommunicationObject)_clientService).State == CommunicationState.Opened)
                {
                    try
                    {
                        _clientService.Unsubscribe(_subscriptionId);
                    }
                    catch (CommunicationException ex)
                    {
                        Log.Warn(ex, "Unsubscribe");
                    }
                }
                Close();
            }
        }

        private void Open()
        {
            Close();
            var binding = new NetTcpBinding(SecurityMode.None)
            {
                MaxReceivedMessageSize = 64 * 1024 * 1024,
                SendTimeout = TimeSpan.FromMinutes(1),
                ReceiveTimeout = TimeSpan.FromDays(1)
            };
            _factory = new DuplexChannelFactory<IDesktopAppService>(
                new InstanceContext(_callback), binding, new EndpointAddress(_settings.ServiceAddress));
            var clientService = _factory.CreateChannel();
            ((ICommunicationObject)clientService).Open();
            _clientService = clientService;
            _subscriptionId = clientService.Subscribe();
        }

        private void Close()
        {
            if (_clientService is ICommunicationObject channel)
                channel.Abort();
            _factory?.Abort();
            _clientService = null;
            _factory = null;
            _subscriptionId = null;
        }

        private static Logger Log => LogManager.GetCurrentClassLogger();
    }
}
