using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// A job's schedule. RescheduleCommand has the service work out the job's next runs again
    /// after an option that bears on them changed.
    /// </summary>
    public class ScheduleInfoModel : BaseModel
    {
        private readonly BaseJobSettingsModel _job;

        public ScheduleInfoModel(BaseJobSettingsModel job, global::PRINORA.Channel.Contract.DataContract.ScheduleInfo.ScheduleInfo info)
        {
            _job = job;
            Enabled = info?.Enabled ?? false;
            StartAt = info?.StartAt;
            RescheduleCommand = new CommandModel(_ => Reschedule());
        }

        public bool Enabled { get; }

        public DateTime? StartAt { get; }

        public CommandModel RescheduleCommand { get; }

        private void Reschedule()
        {
            if (!_job.JobId.HasValue)
                return;
            var jobId = _job.JobId.Value;
            Channel.RunF(s => s.RescheduleJob(jobId));
        }
    }
}
