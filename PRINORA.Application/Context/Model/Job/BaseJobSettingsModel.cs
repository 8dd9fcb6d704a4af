/*
 * Base for a job's editable settings: id and name with change notification, and job info supplied
 * by the derived class. Create picks the concrete settings model by the runtime type of the info
 * the service returned.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Restore;

namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// Settings of one job, as a settings view edits them.
    /// </summary>
    public abstract class BaseJobSettingsModel : BaseModel
    {
        private int? _jobId;
        private string _jobName;

        public int? JobId
        {
            get => _jobId;
            set => SetProperty(ref _jobId, value);
        }

        public string JobName
        {
            get => _jobName;
            set => SetProperty(ref _jobName, value);
        }

        /// <summary>
        /// Calls GetJobInfo on each read, so the derived class decides what is returned.
        /// </summary>
        public BaseJobInfoModel JobInfo => GetJobInfo();

        protected abstract BaseJobInfoModel GetJobInfo();

        /// <summary>
        /// The settings model for the settings the service loaded.
        /// </summary>
        public static BaseJobSettingsModel Create(BaseJobSettingsInfo info, JobItemsModel jobItems)
        {
            switch (info)
            {
                // If RestoreJobSettingsInfo derives from JobSettingInfo, putting the backup case
                // first would send restore settings to the backup model.
                case RestoreJobSettingsInfo restore:
                    return new RestoreJobSettingModel(jobItems, restore);
                case JobSettingInfo backup:
                    return new BackupJobSettingsModel(backup);
                default:
                    // A null info also lands here, and the message then shows an empty type name.
                    throw new NotSupportedException($"Job settings of type {info?.GetType().Name} are not supported.");
            }
        }
    }
}
