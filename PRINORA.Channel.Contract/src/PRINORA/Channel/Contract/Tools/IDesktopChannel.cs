/*
 * Pairs an IDesktopAppService client with a Reopen method for its channel.
 */
using PRINORA.Channel.Contract.OperationContract;

namespace PRINORA.Channel.Contract.Tools
{
    public interface IDesktopChannel
    {
        IDesktopAppService ClientService { get; }

        void Reopen();
    }
}
