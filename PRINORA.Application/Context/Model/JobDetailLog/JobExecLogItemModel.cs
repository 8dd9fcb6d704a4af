/*
 * Shows a job's run history a page at a time. JobExecLogItemsModel gives PaginationModel a count
 * query for the job and LoadPage. LoadPage fetches the runs for the offset and limit it gets and
 * replaces Items with them on the UI thread. Each run is wrapped as a JobExecLogItemModel, which
 * copies one JobExecInfo and tags it with the job id.
 */
using System;
using System.Collections.ObjectModel;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.JobDetailLog
{
    /// <summary>
    /// One run of a job in its history; ExecId is the run's backup id.
    /// </summary>
    public class JobExecLogItemModel : BaseModel
    {
        public JobExecLogItemModel(int jobId, JobExecInfo info)
        {
            JobId = jobId;
            ExecId = info.Id;
            StartTime = info.StartTime;
            // The status arrives as a number and is cast to JobRunStatus before it is wrapped for
            // display.
            JobStatus = (JobRunStatus)info.JobStatus;
            Size = info.Size;
            ObjectSuccess = info.ObjectSuccess;
            ObjectNoSuccess = info.ObjectNoSuccess;
        }

        public int JobId { get; }

        public long ExecId { get; }

        public DateTime StartTime { get; }

        public EnumValueModel<JobRunStatus> JobStatus { get; }

        public long Size { get; }

        public int ObjectSuccess { get; }

        public int ObjectNoSuccess { get; }
    }

    /// <summary>
    /// A job's run history, newest first, page by page.
    /// </summary>
    public class JobExecLogItemsModel : BaseModel
    {
        public JobExecLogItemsModel(int jobId)
        {
            JobId = jobId;
            Items = new ObservableCollection<JobExecLogItemModel>();
            // The count lambda captures the constructor's jobId, so it always counts runs of this
            // job.
            PaginationItems = new PaginationModel(
                () => Channel.RunF(s => s.GetCountJobExecHistory(jobId)),
                LoadPage,
                20);
        }

        public int JobId { get; }

        public ObservableCollection<JobExecLogItemModel> Items { get; }

        public PaginationModel PaginationItems { get; }

        private void LoadPage(long offset, int limit)
        {
            // A null answer is treated as an empty page, so Items is then cleared and left empty.
            var runs = Channel.RunF(s => s.LoadJobExecHistory(offset, limit, JobId)) ?? new JobExecInfo[0];
            OnUiThread(() =>
            {
                // Cleared first, so Items only ever holds the page most recently loaded.
                Items.Clear();
                foreach (var run in runs)
                    Items.Add(new JobExecLogItemModel(JobId, run));
            });
        }
    }
}
