using System.ServiceModel;
using Net.Tortevik.PRINORA.Context.Model.Job.Controllers;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.OperationContract;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// Receives the service's callbacks and raises the jobs controller's events. Calls arrive on
    /// the channel's threads, not the UI thread.
    /// </summary>
    [CallbackBehavior(ConcurrencyMode = ConcurrencyMode.Multiple, UseSynchronizationContext = false)]
    public class ServiceCallback : ICallbackDesktopAppService
    {
        private readonly JobsController _jobsController;

        public ServiceCallback(JobsController jobsController)
        {
            _jobsController = jobsController;
        }

        public void BackupUpdated(int jobId, long backupId) =>
            _jobsController.RaiseBackupUpdated(jobId, backupId);

        public void JobStatusUpdated(int jobId, JobStatus jobStatus) =>
            _jobsController.RaiseJobStatusUpdated(jobId, (Job.JobRunStatus)jobStatus);
    }
}
