/*
 * Keeps one duplex channel to the backup service and hands out a proxy over it, with all state
 * guarded by _syncRoot. ClientService opens a channel lazily and again once the old one is faulted
 * or closed; Open always calls Close first, then builds the binding and factory, opens the
 * channel, wraps it in TransportGuard and subscribes. When TransportGuard aborts a broken channel,
 * the channel ends up Closed, so the next ClientService opens a new one. Dispose unsubscribes
 * before it closes.
 */
using System;
using System.IO;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.ServiceModel;
using NLog;
using PRINORA.Channel.Contract.OperationContract;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// The channel to the backup service: a duplex WCF channel over net.tcp to the address in the
    /// settings, subscribed to the service's callbacks. A faulted or closed channel is replaced on
    /// the next use; Reopen replaces it at once. A call that fails in transport (the connection
    /// dropped or timed out; Mono leaves such a channel Opened) aborts the channel and raises
    /// CommunicationObjectFaultedException, as for a faulted channel.
    /// </summary>
    public class ChannelHandler : IDesktopChannel, IDisposable
    {
        private readonly object _syncRoot = new object();
        private readonly AppSettings _settings;
        private readonly ICallbackDesktopAppService _callback;
        private DuplexChannelFactory<IDesktopAppService> _factory;
        private IDesktopAppService _channel;
        private IDesktopAppService _clientService;
        /// <summary>
        /// Returned by Subscribe in Open and needed by Dispose to unsubscribe; Close sets it back
        /// to null.
        /// </summary>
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
                    // The state is null when no channel exists yet or after Close; Created,
                    // Opening and Opened keep the current channel.
                    var state = (_channel as ICommunicationObject)?.State;
                    if (state == null || state == CommunicationState.Faulted || state == CommunicationState.Closed)
                        Open();
                    // Callers get the TransportGuard proxy rather than the raw channel, so
                    // transport failures reach them as CommunicationObjectFaultedException.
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
                // Unsubscribe is attempted only on an Opened channel, since a faulted or aborted
                // one cannot carry the call.
                if (_channel != null && _subscriptionId != null
                    && ((ICommunicationObject)_channel).State == CommunicationState.Opened)
                {
                    try
                    {
                        _channel.Unsubscribe(_subscriptionId);
                    }
                    catch (Exception ex) when (ex is CommunicationException || ex is TimeoutException || ex is IOException)
                    {
                        // Transport errors are only logged here, so Close below still runs.
                        Log.Warn(ex, "Unsubscribe");
                    }
                }
                Close();
            }
        }

        private void Open()
        {
            // If a later step throws, _channel stays null, so the next ClientService calls Open
            // again, and its Close aborts any factory left behind.
            Close();
            // MaxReceivedMessageSize is 64 × 1024 × 1024 = 67,108,864 bytes; ReceiveTimeout lets
            // the channel wait up to one day for incoming messages.
            var binding = new NetTcpBinding(SecurityMode.None)
            {
                MaxReceivedMessageSize = 64 * 1024 * 1024,
                SendTimeout = _settings.SendTimeout,
                ReceiveTimeout = TimeSpan.FromDays(1)
            };
            _factory = new DuplexChannelFactory<IDesktopAppService>(
                new InstanceContext(_callback), binding, new EndpointAddress(_settings.ServiceAddress));
            var channel = _factory.CreateChannel();
            ((ICommunicationObject)channel).Open();
            _channel = channel;
            _clientService = (IDesktopAppService)new TransportGuard(channel).GetTransparentProxy();
            // Subscribe goes through the raw channel, not the proxy, so a failure here is not
            // converted.
            _subscriptionId = channel.Subscribe();
        }

        private void Close()
        {
            if (_channel is ICommunicationObject channel)
                channel.Abort();
            _factory?.Abort();
            _channel = null;
            _clientService = null;
            _factory = null;
            _subscriptionId = null;
        }

        /// <summary>
        /// The logger is looked up again on every use.
        /// </summary>
        private static Logger Log => LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Passes calls on to the channel; a transport failure aborts the channel and becomes
        /// CommunicationObjectFaultedException. Faults the service sent pass unchanged.
        /// </summary>
        private sealed class TransportGuard : RealProxy
        {
            private readonly IDesktopAppService _channel;

            public TransportGuard(IDesktopAppService channel)
                : base(typeof(IDesktopAppService))
            {
                _channel = channel;
            }

            public override IMessage Invoke(IMessage msg)
            {
                var call = (IMethodCallMessage)msg;
                try
                {
                    // Runs the same interface method on the real channel by reflection, so its
                    // exceptions arrive wrapped in TargetInvocationException.
                    var result = call.MethodBase.Invoke(_channel, call.Args);
                    return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
                }
                catch (TargetInvocationException ex)
                {
                    var error = ex.InnerException;
                    // FaultException and CommunicationObjectFaultedException both derive from
                    // CommunicationException, so they are excluded first; this keeps service
                    // faults unchanged and avoids wrapping an already faulted channel twice.
                    if (!(error is FaultException) && !(error is CommunicationObjectFaultedException)
                        && (error is CommunicationException || error is TimeoutException || error is IOException || error is ObjectDisposedException))
                    {
                        Log.Warn(error, "Channel broken. Call: \"{0}\"", call.MethodName);
                        ((ICommunicationObject)_channel).Abort();
                        error = new CommunicationObjectFaultedException(error.Message, error);
                    }
                    // A ReturnMessage built from an exception makes the proxy throw that exception
                    // to the caller.
                    return new ReturnMessage(error, call);
                }
            }
        }
    }
}
