/*
 * Runs the backup search for a restore job and keeps what it found. Search reads the owner's
 * JobId, sets the state to Searching and calls SearchOnDestination on a worker task. The results,
 * or the error, are written back through OnUiThread, where RestoreObjects is refilled and
 * StateOfLoadSource is set to found, not found or Error. The token does not stop the remote call;
 * it is only checked after the call returns or fails, to decide whether its outcome is used.
 */
using System;
using System.Collections.ObjectModel;
using System.Threading;
using System.Threading.Tasks;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum;
using Net.Tortevik.PRINORA.Context.Watcher;
using NLog;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore
{
    /// <summary>
    /// The backups found on a restore job's destination. SearchBackupCommand (parameter: a
    /// CancellationToken) searches in the background; StateOfLoadSource and ErrorMessage tell how
    /// it ended, and a cancelled search changes nothing.
    /// </summary>
    public class RestoreSourceModel : BaseModel
    {
        private readonly RestoreJobInfoModel _jobInfo;
        private EnumValueModel<SearchBackupForRestoreStatus> _stateOfLoadSource = SearchBackupForRestoreStatus.NotSearched;
        private string _errorMessage;

        public RestoreSourceModel(RestoreJobInfoModel jobInfo)
        {
            _jobInfo = jobInfo;
            RestoreObjects = new ObservableCollection<RestoreObjectSourceModel>();
            // A parameter that is not a CancellationToken gives CancellationToken.None, and the
            // search then cannot be cancelled.
            SearchBackupCommand = new CommandModel(p => Search(p as CancellationToken? ?? CancellationToken.None));
        }

        public EnumValueModel<SearchBackupForRestoreStatus> StateOfLoadSource
        {
            get => _stateOfLoadSource;
            private set => SetProperty(ref _stateOfLoadSource, value);
        }

        public string ErrorMessage
        {
            get => _errorMessage;
            private set => SetProperty(ref _errorMessage, value);
        }

        /// <summary>
        /// Found on the destination, not part of the job's settings: watchers do not follow it.
        /// </summary>
        [NotWatched]
        public ObservableCollection<RestoreObjectSourceModel> RestoreObjects { get; }

        public CommandModel SearchBackupCommand { get; }

        private void Search(CancellationToken token)
        {
            var jobId = _jobInfo.Owner.JobId;
            // A job not saved yet has nothing to search: the method returns and the state stays as
            // it was.
            if (!jobId.HasValue)
                return;
            StateOfLoadSource = SearchBackupForRestoreStatus.Searching;
            Task.Run(() =>
            {
                try
                {
                    var source = Channel.RunF(s => s.SearchOnDestination(jobId.Value, null));
                    if (token.IsCancellationRequested)
                        return;
                    // The collection and both properties are changed only on the UI thread, never
                    // on the worker.
                    OnUiThread(() =>
                    {
                        RestoreObjects.Clear();
                        foreach (var item in source?.Items ?? new global::PRINORA.Channel.Contract.DataContract.Restore.RestoreItemSourceInfo[0])
                            RestoreObjects.Add(new RestoreObjectSourceModel(item));
                        ErrorMessage = null;
                        // A search that succeeds but finds no objects ends as SourceIsNotFound,
                        // not as Error.
                        StateOfLoadSource = RestoreObjects.Count > 0
                            ? SearchBackupForRestoreStatus.SourceIsFound
                            : SearchBackupForRestoreStatus.SourceIsNotFound;
                    });
                }
                catch (Exception ex)
                {
                    // The error is logged even for a cancelled search; only showing it depends on
                    // the token.
                    Log.Error(ex, "SearchBackup");
                    if (token.IsCancellationRequested)
                        return;
                    OnUiThread(() =>
                    {
                        ErrorMessage = ex.Message;
                        StateOfLoadSource = SearchBackupForRestoreStatus.Error;
                    });
                }
            }, token);
        }

        private static Logger Log => LogManager.GetCurrentClassLogger();
    }
}
