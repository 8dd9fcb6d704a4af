/*
 * Represents one row of the job list, built from the service's JobShortInfo. Id and type are
 * fixed, while name, status and next start time are bindable. RunJobCommand asks the service to
 * start the job as a full backup, then marks the row Running.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.Tools;
using JobTypeInfo = PRINORA.Channel.Contract.DataContract.Enum.JobType;

namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// One job of the list.
    /// </summary>
    public class JobItemModel : BaseModel
    {
        private string _jobName;
        private EnumValueModel<JobRunStatus> _jobStatus;
        private DateTime? _nextStartTime;

        public JobItemModel(JobShortInfo info)
        {
            JobId = info.JobId;
            JobType = info.JobType;
            _jobName = info.JobName;
            // The service's number is cast to JobRunStatus and converted to EnumValueModel, so the
            // values must match that enum: 1 becomes Running, 3 becomes Failed.
            _jobStatus = (JobRunStatus)info.JobStatus;
            _nextStartTime = info.NextStartTime;
            // A parameter that isn't an int, including null, falls back to this row's JobId.
            RunJobCommand = new CommandModel(p => RunJob(p as int? ?? JobId));
        }

        public int JobId { get; }

        public JobTypeInfo JobType { get; }

        public string JobName
        {
            get => _jobName;
            set => SetProperty(ref _jobName, value);
        }

        public EnumValueModel<JobRunStatus> JobStatus
        {
            get => _jobStatus;
            set => SetProperty(ref _jobStatus, value);
        }

        public DateTime? NextStartTime
        {
            get => _nextStartTime;
            set => SetProperty(ref _nextStartTime, value);
        }

        /// <summary>
        /// Starts a run of the job (the parameter is its id) now, as a full backup; a job the
        /// service refuses to start raises InvalidOperationException.
        /// </summary>
        public CommandModel RunJobCommand { get; }

        private void RunJob(int jobId)
        {
            // The application key from the app settings is sent with each run request.
            var key = AppModel.Instance.Settings.ApplicationKey;
            // A false result throws before the status changes, so the row keeps its previous
            // status.
            if (!Channel.RunF(s => s.RunJob(jobId, global::PRINORA.Channel.Contract.DataContract.Enum.BackupType.Full, key)))
                throw new InvalidOperationException($"The job \"{JobName}\" did not start.");
            // Running is set only after a successful start; later statuses reach the row through
            // JobItemsModel's handler for the service's status updates.
            OnUiThread(() => JobStatus = JobRunStatus.Running);
        }
    }
}
