/*
 * Builds a backup job's editable settings from the service's JobSettingInfo. Id and name go to the
 * base class properties, while the job info, schedule, system credentials and scripts are each
 * wrapped in their own models at construction. Only the credentials can be replaced later;
 * GetJobInfo hands the base class the job info kept here.
 */
using System.Collections.ObjectModel;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Scripts;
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
            // info itself must not be null, since its members are read directly; JobInfo and
            // ScriptsInfo may be null.
            JobId = info.JobId;
            JobName = info.JobName;
            _jobInfo = new BaseJobInfoModel(info.JobInfo);
            ScheduleInfo = new ScheduleInfoModel(this, info.ScheduleInfo);
            _systemCredentials = new SystemCredentialsModel(info.SystemCredentialsInfo);
            var scripts = info.JobInfo?.ScriptsInfo;
            // A missing Before or After list counts as empty, so two before-scripts and one
            // after-script give three entries, the before ones first.
            Scripts = new ObservableCollection<ScriptInfoModel>(
                (scripts?.Before ?? new global::PRINORA.Channel.Contract.DataContract.JobInfo.Scripts.ScriptInfo[0])
                .Concat(scripts?.After ?? new global::PRINORA.Channel.Contract.DataContract.JobInfo.Scripts.ScriptInfo[0])
                .Select(x => new ScriptInfoModel(x)));
        }

        /// <summary>
        /// The job's custom scripts, those run before the backup first.
        /// </summary>
        public ObservableCollection<ScriptInfoModel> Scripts { get; }

        public ScheduleInfoModel ScheduleInfo { get; }

        public SystemCredentialsModel SystemCredentials
        {
            get => _systemCredentials;
            set => SetProperty(ref _systemCredentials, value);
        }

        protected override BaseJobInfoModel GetJobInfo() => _jobInfo;
    }
}
