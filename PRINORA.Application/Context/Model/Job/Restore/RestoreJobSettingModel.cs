/*
 * Holds the settings of one restore job and builds its parts from a RestoreJobSettingsInfo: the
 * restore info model, the connection model and the destination item. Those parts get this model as
 * owner and read its JobId when they save, so JobId is shared state. It is null for a job not
 * stored yet, and SaveJobMetaInfo sets it from the service's answer. After a first save the job is
 * added to JobItems; later saves push the name to the matching entries of JobItems.Jobs.
 */
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Destination;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using Net.Tortevik.PRINORA.Context.Watcher;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Restore;
using PRINORA.Channel.Contract.Tools;
using JobTypeInfo = PRINORA.Channel.Contract.DataContract.Enum.JobType;
using OperationType = Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum.RestoreOperationType;
using ViewStatusValue = Net.Tortevik.PRINORA.Context.Model.Common.ViewStatus;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore
{
    /// <summary>
    /// Settings of a restore job: its name, destination, connection and what it restores. A new
    /// job has no JobId until SaveJobMetaInfoCommand (or a save of its info) created it.
    /// </summary>
    public class RestoreJobSettingModel : BaseJobSettingsModel, IWithJobCredentials
    {
        /// <summary>
        /// Both constructors end up in the second one, which overwrites this with the saved type,
        /// so SearchBackups is only seen before that runs.
        /// </summary>
        private EnumValueModel<OperationType> _restoreOperationType = OperationType.SearchBackups;
        private EnumValueModel<ViewStatusValue> _viewStatus = ViewStatusValue.Normal;
        private JobDestinationItemModel _jobDestinationItemModel;

        /// <summary>
        /// A new restore job.
        /// </summary>
        public RestoreJobSettingModel(JobItemsModel jobItems)
            : this(jobItems, new RestoreJobSettingsInfo { JobName = "Restore job", RestoreJobInfo = new RestoreJobInfo() })
        {
        }

        public RestoreJobSettingModel(JobItemsModel jobItems, RestoreJobSettingsInfo info)
        {
            JobItems = jobItems;
            JobId = info.JobId;
            JobName = info.JobName;
            // A missing RestoreJobInfo is replaced by an empty one, so JobInfo, the operation type
            // and the connection below are built from defaults instead of failing on null.
            var restoreInfo = info.RestoreJobInfo ?? new RestoreJobInfo();
            _restoreOperationType = (OperationType)restoreInfo.RestoreOpperationType;
            JobInfo = new RestoreJobInfoModel(this, restoreInfo);
            // A missing JobCredentialsInfo gives a connection model with a null id and a null
            // name.
            JobCredentials = new JobCredentialsModel(this, restoreInfo.JobCredentialsInfo?.CredentialsId, restoreInfo.JobCredentialsInfo?.Name);
            var link = info.JobLinkDestinationShortInfo;
            // Without a linked destination the item has DestinationType.Unknown and a null id,
            // name and path; a link without a JobDestination keeps the destination but gets a null
            // path.
            _jobDestinationItemModel = link?.Destination == null
                ? new JobDestinationItemModel(DestinationType.Unknown, null, null, null)
                : new JobDestinationItemModel((DestinationType)link.Destination.DestinationType, link.Destination.Id,
                    link.Destination.Name, link.JobDestination?.Path);
            SaveJobMetaInfoCommand = new CommandModel(_ => SaveJobMetaInfo());
        }

        [NotWatched]
        public JobItemsModel JobItems { get; }

        /// <summary>
        /// Hides the base JobInfo with the restore type; GetJobInfo below returns this same object,
        /// so base class code works on it too.
        /// </summary>
        public new RestoreJobInfoModel JobInfo { get; }

        public EnumValueModel<OperationType> RestoreOperationType
        {
            get => _restoreOperationType;
            set => SetProperty(ref _restoreOperationType, value);
        }

        public EnumValueModel<ViewStatusValue> ViewStatus
        {
            get => _viewStatus;
            set => SetProperty(ref _viewStatus, value);
        }

        public JobDestinationItemModel JobDestinationItemModel
        {
            get => _jobDestinationItemModel;
            set => SetProperty(ref _jobDestinationItemModel, value);
        }

        public JobCredentialsModel JobCredentials { get; }

        /// <summary>
        /// Saves the job's name; a new job is created and gets its JobId, and joins the job list.
        /// </summary>
        public CommandModel SaveJobMetaInfoCommand { get; }

        protected override BaseJobInfoModel GetJobInfo() => JobInfo;

        private void SaveJobMetaInfo()
        {
            // The id is read before the call, so a null here means this save created the job; it
            // picks between AddJob and OnJobRenamed. For a new job, JobId.Value expects the
            // service to have returned an id.
            var jobId = JobId;
            var meta = new JobMetaInfo { Name = JobName, JobType = JobTypeInfo.Restore };
            JobId = Channel.RunF(s => s.SaveJobMetaInfo(jobId, meta));
            if (!jobId.HasValue)
                JobItems?.AddJob(JobId.Value, JobName);
            else
                OnJobRenamed();
        }

        private void OnJobRenamed()
        {
            // Every listed job with this JobId takes the new name; with no JobItems the loop runs
            // over an empty collection and changes nothing.
            foreach (var job in JobItems?.Jobs ?? new System.Collections.ObjectModel.ObservableCollection<JobItemModel>())
                if (job.JobId == JobId)
                    job.JobName = JobName;
        }
    }
}
