using System.ServiceModel;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.OperationContract
{
    /// <summary>
    /// Callback contract of IDesktopAppService: the service calls it on every client that called
    /// Subscribe, until Unsubscribe. The operations are one-way, so a slow client does not hold up
    /// the service.
    /// </summary>
    public interface ICallbackDesktopAppService
    {
        /// <summary>
        /// A run of the job wrote progress or log records; the client reloads what it shows of that
        /// backup (LoadDeltaJobLogDetail).
        /// </summary>
        [OperationContract(IsOneWay = true)]
        void BackupUpdated(int jobId, long backupId);

        /// <summary>
        /// The job's status changed (a run started or ended).
        /// </summary>
        [OperationContract(IsOneWay = true)]
        void JobStatusUpdated(int jobId, JobStatus jobStatus);
    }
}
