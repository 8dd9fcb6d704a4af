/*
 * Extension methods run a call against an IDesktopChannel's ClientService, log any failure through
 * NLog and rethrow it with its stack trace. On a ProtocolException, and in the ResponseInfo
 * overload also on a CommunicationObjectFaultedException, they call Reopen before rethrowing. The
 * caller still sees the error, but later calls go through the reopened channel. The ResponseInfo
 * overload also returns Value and turns an unsuccessful response into an
 * InvalidOperationException.
 */
using System;
using NLog;

namespace PRINORA.Channel.Contract.Tools
{
    public static class ClientServiceExt
    {
        public static void RunV(this IDesktopChannel channel, Action<OperationContract.IDesktopAppService> action)
        {
            try
            {
                action(channel.ClientService);
            }
            catch (System.ServiceModel.ProtocolException ex)
            {
                Log.Error(ex, "RunV");
                channel.Reopen();
                throw;
            }
            catch (Exception ex)
            {
                Log.Error(ex, "RunV");
                throw;
            }
        }

        public static T RunF<T>(this IDesktopChannel channel, Func<OperationContract.IDesktopAppService, T> action)
        {
            try
            {
                return action(channel.ClientService);
            }
            catch (System.ServiceModel.ProtocolException ex)
            {
                Log.Error(ex, "RunF");
                channel.Reopen();
                throw;
            }
            catch (Exception ex)
            {
                Log.Error(ex, "RunF");
                throw;
            }
        }

        public static T RunF<T>(this IDesktopChannel channel, Func<OperationContract.IDesktopAppService, DataContract.ResponseInfo<T>> action)
        {
            T result;

            try
            {
                var response = action(channel.ClientService);
                if (response.IsSuccess)
                {
                    result = response.Value;
                }
                else
                {
                    // Error may be null, which gives a null message. The general handler below
                    // catches this exception, logs it and rethrows it.
                    throw new InvalidOperationException(response.Error?.Message);
                }
            }
            catch (System.ServiceModel.CommunicationObjectFaultedException ex)
            {
                Log.Error(ex, "RunF");
                channel.Reopen();
                throw;
            }
            catch (System.ServiceModel.ProtocolException ex)
            {
                Log.Error(ex, "RunF");
                channel.Reopen();
                throw;
            }
            catch (Exception ex)
            {
                Log.Error(ex, "RunF");
                throw;
            }

            return result;
        }

        /// <summary>
        /// This is fetched on each access; GetCurrentClassLogger names the logger after this class.
        /// </summary>
        private static Logger Log => LogManager.GetCurrentClassLogger();
    }
}
