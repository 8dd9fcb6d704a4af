/*
 * Builds the restore part of a restore job from the RestoreJobInfo the service sent, and turns it
 * back into one for saving. The constructor wraps the single-file data, the saved items and a
 * backup search under this model, and each keeps a reference back to it. Save first makes sure the
 * owning job has a JobId by running the owner's meta save. It then sends ToInfo through the
 * channel and stores the id returned in the owner, so JobId is the state this model shares with
 * its owner.
 */
using System.Collections.ObjectModel;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreItems;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreSingle;
using Net.Tortevik.PRINORA.Context.Watcher;
using PRINORA.Channel.Contract.DataContract.Restore;
using PRINORA.Channel.Contract.Tools;
using RestoreOperationTypeInfo = PRINORA.Channel.Contract.DataContract.Restore.RestoreOperationType;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore
{
    /// <summary>
    /// What a restore job restores: the items picked from the backups found on its destination,
    /// or a single backup file; saved with RetoreJobInfoSaveCommand.
    /// </summary>
    public class RestoreJobInfoModel : BaseJobInfoModel
    {
        public RestoreJobInfoModel(RestoreJobSettingModel owner, RestoreJobInfo info)
            : base(info)
        {
            Owner = owner;
            // RestoreSource only keeps this model, so its search reads Owner.JobId when it runs
            // rather than when it is built.
            RestoreSource = new RestoreSourceModel(this);
            RestoreSingleInfo = new RestoreSingleDataModel(info?.RestoreJobSingleInfo);
            // A null info or a null item list gives an empty collection; each saved item is
            // wrapped as a RestoreObjectItemDbModel that also points back here.
            RestoreItems = new ObservableCollection<RestoreObjectItemBaseModel>(
                (info?.RestoreItemInfos ?? new RestoreItemInfo[0]).Select(i => new RestoreObjectItemDbModel(this, i)));
            RetoreJobInfoSaveCommand = new CommandModel(_ => Save());
        }

        [NotWatched]
        public RestoreJobSettingModel Owner { get; }

        public RestoreSourceModel RestoreSource { get; }

        public RestoreSingleDataModel RestoreSingleInfo { get; }

        public ObservableCollection<RestoreObjectItemBaseModel> RestoreItems { get; }

        /// <summary>
        /// Saves the restore settings; a job not saved yet is first created with its name.
        /// </summary>
        public CommandModel RetoreJobInfoSaveCommand { get; }

        /// <summary>
        /// The operation type is read from the owner, not from this model, and cast across, so the
        /// two enums must keep the same numeric values.
        /// </summary>
        public RestoreJobInfo ToInfo() =>
            new RestoreJobInfo
            {
                JobCredentialsInfo = JobCredentialsInfo,
                EmailInfo = EmailInfo.ToInfo(),
                RestoreOpperationType = (RestoreOperationTypeInfo)Owner.RestoreOperationType.Value,
                RestoreItemInfos = RestoreItems.Select(i => i.ToInfo()).ToArray(),
                RestoreJobSingleInfo = RestoreSingleInfo.ToInfo()
            };

        private void Save()
        {
            // JobId is read only after the meta save, so for a new job jobId is the id that call
            // just created rather than null.
            if (!Owner.JobId.HasValue)
                Owner.SaveJobMetaInfoCommand.Execute(null);
            var jobId = Owner.JobId;
            var info = ToInfo();
            Owner.JobId = Channel.RunF(s => s.SaveRestoreJobInfo(jobId, info));
        }
    }
}
