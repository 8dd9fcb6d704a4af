using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.Restore;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.JobDetailLog
{
    /// <summary>
    /// One object (a database or folder backup file) a run wrote, with the progress of a download
    /// or restore of it while one goes on.
    /// </summary>
    public class BackupObjectItemModel : BaseModel
    {
        private string _processId;
        private double _progress;
        private string _restoreTo;

        public BackupObjectItemModel(JobBackupInfo info)
        {
            ObjectId = info.ObjectId;
            ObjectName = info.ObjectName;
            BackupObjectType = info.BackupObjectType;
            Size = info.Size;
            BackupAt = info.BackupAt;
            _restoreTo = info.ObjectName;
        }

        public long ObjectId { get; }

        public string ObjectName { get; }

        public BackupObjectType BackupObjectType { get; }

        public long Size { get; }

        public System.DateTime BackupAt { get; }

        /// <summary>
        /// The database name or folder path a restore writes to (the object's name by default).
        /// </summary>
        public string RestoreTo { get => _restoreTo; set => SetProperty(ref _restoreTo, value); }

        public string Password { get; set; }

        /// <summary>
        /// The service's id of the running download or restore; null when none runs.
        /// </summary>
        public string ProcessId { get => _processId; internal set => SetProperty(ref _processId, value); }

        public double Progress { get => _progress; internal set => SetProperty(ref _progress, value); }
    }

    /// <summary>
    /// Base of the windows that act on the objects of one run: LoadCommand lists them,
    /// StartCommand (parameter: an item) starts the action, RefreshStateCommand reads the progress
    /// of those running, CancelCommand (parameter: an item) stops one.
    /// </summary>
    public abstract class BackupObjectsModel : BaseModel
    {
        private static int _lastProcessId;

        protected BackupObjectsModel(long backupId)
        {
            BackupId = backupId;
            Objects = new ObservableCollection<BackupObjectItemModel>();
            LoadCommand = new CommandModel(_ => Load());
            StartCommand = new CommandModel(p => Start(p as BackupObjectItemModel));
            RefreshStateCommand = new CommandModel(_ => RefreshState());
            CancelCommand = new CommandModel(p => Cancel(p as BackupObjectItemModel));
        }

        public long BackupId { get; }

        public ObservableCollection<BackupObjectItemModel> Objects { get; }

        public CommandModel LoadCommand { get; }

        public CommandModel StartCommand { get; }

        public CommandModel RefreshStateCommand { get; }

        public CommandModel CancelCommand { get; }

        protected static int NextProcessId() => System.Threading.Interlocked.Increment(ref _lastProcessId);

        protected abstract string StartProcess(BackupObjectItemModel item);

        protected abstract Dictionary<long, double> LoadState();

        private void Load()
        {
            var objects = Channel.RunF(s => s.LoadJobBackupObjects(BackupId));
            OnUiThread(() =>
            {
                Objects.Clear();
                foreach (var backup in objects?.JobBackups ?? new JobBackupInfo[0])
                    Objects.Add(new BackupObjectItemModel(backup));
            });
        }

        private void Start(BackupObjectItemModel item)
        {
            if (item == null)
                return;
            var processId = StartProcess(item);
            OnUiThread(() =>
            {
                item.ProcessId = processId;
                item.Progress = 0;
            });
        }

        /// <summary>
        /// Objects the service no longer lists as running are done: their progress is 100.
        /// </summary>
        private void RefreshState()
        {
            var state = LoadState() ?? new Dictionary<long, double>();
            OnUiThread(() =>
            {
                foreach (var item in Objects.Where(o => o.ProcessId != null))
                {
                    if (state.TryGetValue(item.ObjectId, out var progress))
                    {
                        item.Progress = progress;
                    }
                    else
                    {
                        item.Progress = 100;
                        item.ProcessId = null;
                    }
                }
            });
        }

        private void Cancel(BackupObjectItemModel item)
        {
            if (item?.ProcessId == null)
                return;
            var processId = item.ProcessId;
            Channel.RunF(s => s.CloseProcess(processId));
            OnUiThread(() => item.ProcessId = null);
        }
    }

    /// <summary>
    /// Downloads a run's backup files from its destination.
    /// </summary>
    public class DownloadObjectsModel : BackupObjectsModel
    {
        public DownloadObjectsModel(long backupId)
            : base(backupId)
        {
        }

        protected override string StartProcess(BackupObjectItemModel item)
        {
            var processId = NextProcessId();
            return Channel.RunF(s => s.StartDownloadBackup(item.ObjectId, processId));
        }

        protected override Dictionary<long, double> LoadState() => Channel.RunF(s => s.LoadDownloadState());
    }

    /// <summary>
    /// Restores a run's backups: databases to the database named RestoreTo, folders to the folder
    /// RestoreTo.
    /// </summary>
    public class RestoreObjectsModel : BackupObjectsModel
    {
        public RestoreObjectsModel(long backupId)
            : base(backupId)
        {
        }

        protected override string StartProcess(BackupObjectItemModel item)
        {
            var processId = NextProcessId();
            if (item.BackupObjectType == BackupObjectType.Folder)
            {
                var folder = new RestoreFolderInfo
                {
                    ProcessId = processId,
                    BackupObjectId = item.ObjectId,
                    DestinationFolderPath = item.RestoreTo,
                    Password = item.Password
                };
                return Channel.RunF(s => s.StartFolderRestore(folder));
            }

            var database = new RestoreDatabaseInfo
            {
                ProcessId = processId,
                BackupObjectId = item.ObjectId,
                DestinationDatabaseName = item.RestoreTo,
                Password = item.Password
            };
            return Channel.RunF(s => s.StartDatabaseRestore(database));
        }

        protected override Dictionary<long, double> LoadState() => Channel.RunF(s => s.LoadRestoreState());
    }
}
