using System.Collections.ObjectModel;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// The list of jobs the service holds, and the settings of the job chosen from it.
    /// </summary>
    public class JobItemsModel : BaseModel
    {
        private BaseJobSettingsModel _jobSettings;

        public JobItemsModel()
        {
            Jobs = new ObservableCollection<JobItemModel>();
            LoadJobsCommand = new CommandModel(_ => LoadJobs());
            DeleteJobCommand = new CommandModel(p => DeleteJob(p as JobItemModel));
            LoadJobSettingsCommand = new CommandModel(p => LoadJobSettings(p as JobItemModel));
            AppModel.Instance.AppController.JobsController.JobStatusUpdated += OnJobStatusUpdated;
        }

        public ObservableCollection<JobItemModel> Jobs { get; }

        /// <summary>
        /// Settings of the job that LoadJobSettingsCommand loaded last.
        /// </summary>
        public BaseJobSettingsModel JobSettings
        {
            get => _jobSettings;
            private set => SetProperty(ref _jobSettings, value);
        }

        public CommandModel LoadJobsCommand { get; }

        /// <summary>
        /// Deletes the job given as parameter (a JobItemModel) on the service and drops it from
        /// Jobs; with no job (a BeforeExecute handler cleared it) nothing happens.
        /// </summary>
        public CommandModel DeleteJobCommand { get; }

        public CommandModel LoadJobSettingsCommand { get; }

        private void LoadJobs()
        {
            var jobs = Channel.RunF(s => s.GetAllJobs());
            OnUiThread(() =>
            {
                Jobs.Clear();
                foreach (var job in jobs ?? new global::PRINORA.Channel.Contract.DataContract.JobShortInfo[0])
                    Jobs.Add(new JobItemModel(job));
            });
        }

        private void DeleteJob(JobItemModel job)
        {
            if (job == null)
                return;
            Channel.RunF(s => s.DeleteJob(job.JobId));
            OnUiThread(() =>
            {
                Jobs.Remove(job);
                if (JobSettings?.JobId == job.JobId)
                    JobSettings = null;
            });
        }

        private void LoadJobSettings(JobItemModel job)
        {
            if (job == null)
                return;
            var info = Channel.RunF(s => s.LoadJobSettings(job.JobId));
            OnUiThread(() => JobSettings = BaseJobSettingsModel.Create(info, this));
        }

        /// <summary>
        /// Shows the status the service reports for a listed job (a run started or ended).
        /// </summary>
        private void OnJobStatusUpdated(object sender, Controllers.JobRoutedEventArgs e)
        {
            PostToUiThread(() =>
            {
                var job = Jobs.FirstOrDefault(j => j.JobId == e.JobId);
                if (job != null)
                    job.JobStatus = e.JobStatus;
            });
        }

        /// <summary>
        /// Adds a job the views created (a saved new job) unless the list holds it already.
        /// </summary>
        internal void AddJob(int jobId, string jobName)
        {
            OnUiThread(() =>
            {
                if (Jobs.All(j => j.JobId != jobId))
                    Jobs.Add(new JobItemModel(new global::PRINORA.Channel.Contract.DataContract.JobShortInfo
                    {
                        JobId = jobId,
                        JobName = jobName
                    }));
            });
        }
    }
}
