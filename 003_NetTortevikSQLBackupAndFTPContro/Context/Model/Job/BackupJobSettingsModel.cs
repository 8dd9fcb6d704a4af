using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using PRINORA.Channel.Contract.DataContract;

namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// Settings of a backup job: its schedule and the system account it runs under.
    /// </summary>
    public class BackupJobSettingsModel : BaseJobSettingsModel
    {
        private readonly BaseJobInfoModel _jobInfo;
        private SystemCredentialsModel _systemCredentials;

        public BackupJobSettingsModel(JobSettingInfo info)
        {
            JobId = info.JobId;
            JobName = info.JobName;
            _jobInfo = new BaseJobInfoModel(info.JobInfo);
            ScheduleInfo = new ScheduleInfoModel(this, info.ScheduleInfo);
            _systemCredentials = new SystemCredentialsModel(info.SystemCredentialsInfo);
        }

        public ScheduleInfoModel ScheduleInfo { get; }

        public SystemCredentialsModel SystemCredentials
        {
            get => _systemCredentials;
            set => SetProperty(ref _systemCredentials, value);
        }

        protected override BaseJobInfoModel GetJobInfo() => _jobInfo;
    }
}
