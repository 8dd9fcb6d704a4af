using System;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Controllers
{
    /// <summary>
    /// A backup (run) that the service reports as changed.
    /// </summary>
    public class BackupRoutedEventArgs : EventArgs
    {
        public BackupRoutedEventArgs(int jobId, long backupId)
        {
            JobId = jobId;
            BackupId = backupId;
        }

        public int JobId { get; }

        public long BackupId { get; }
    }

    /// <summary>
    /// A job whose status the service reports as changed.
    /// </summary>
    public class JobRoutedEventArgs : EventArgs
    {
        public JobRoutedEventArgs(int jobId, JobRunStatus jobStatus)
        {
            JobId = jobId;
            JobStatus = jobStatus;
        }

        public int JobId { get; }

        public JobRunStatus JobStatus { get; }
    }

    /// <summary>
    /// Passes the service's job callbacks on to the views. Raised on the channel's threads.
    /// </summary>
    public class JobsController
    {
        public event EventHandler<BackupRoutedEventArgs> BackupUpdated;

        public event EventHandler<JobRoutedEventArgs> JobStatusUpdated;

        public void RaiseBackupUpdated(int jobId, long backupId) =>
            BackupUpdated?.Invoke(this, new BackupRoutedEventArgs(jobId, backupId));

        public void RaiseJobStatusUpdated(int jobId, JobRunStatus jobStatus) =>
            JobStatusUpdated?.Invoke(this, new JobRoutedEventArgs(jobId, jobStatus));
    }
}
