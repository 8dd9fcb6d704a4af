using System;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.Tools;
using MessageTypeInfo = PRINORA.Channel.Contract.DataContract.Enum.MessageType;

namespace Net.Tortevik.PRINORA.Context.Model.JobDetailLog
{
    /// <summary>
    /// The log of one run (backup) of a job: its header (LoadJobDetailLogCommand), its lines page
    /// by page (PaginationItems), the lines written since the last load while the run goes on
    /// (LoadDeltaJobDetailLogCommand), and its export to a text file (ExportBackupLogToFileCommand,
    /// parameter: the file path). Commands may run on pool threads; LogItems changes on the thread
    /// that created the model.
    /// </summary>
    public class JobLogDetailsModel : BaseModel
    {
        private const int ExportChunkSize = 1000;
        private readonly object _syncRoot = new object();
        private string _jobName;
        private DateTime? _startTime;
        private DateTime? _endTime;
        private EnumValueModel<JobRunStatus> _jobStatus;
        private long _size;
        private long _lastLogId;

        public JobLogDetailsModel(int jobId, long backupId)
        {
            JobId = jobId;
            BackupId = backupId;
            MessageType = MessageTypeInfo.All;
            LogItems = new ObservableCollection<JobLogDetailsItemModel>();
            PaginationItems = new PaginationModel(CountRecords, LoadPage);
            LoadJobDetailLogCommand = new CommandModel(_ => LoadJobDetailLog());
            LoadDeltaJobDetailLogCommand = new CommandModel(_ => LoadDeltaJobDetailLog());
            ExportBackupLogToFileCommand = new CommandModel(p => ExportBackupLogToFile((string)p));
        }

        public int JobId { get; }

        public long BackupId { get; }

        /// <summary>
        /// The kind of lines shown (All by default).
        /// </summary>
        public MessageTypeInfo MessageType { get; set; }

        public string JobName { get => _jobName; private set => SetProperty(ref _jobName, value); }

        public DateTime? StartTime { get => _startTime; private set => SetProperty(ref _startTime, value); }

        public DateTime? EndTime { get => _endTime; private set => SetProperty(ref _endTime, value); }

        public EnumValueModel<JobRunStatus> JobStatus { get => _jobStatus; private set => SetProperty(ref _jobStatus, value); }

        public long Size { get => _size; private set => SetProperty(ref _size, value); }

        /// <summary>
        /// The lines of the current page.
        /// </summary>
        public ObservableCollection<JobLogDetailsItemModel> LogItems { get; }

        public PaginationModel PaginationItems { get; }

        public CommandModel LoadJobDetailLogCommand { get; }

        public CommandModel LoadDeltaJobDetailLogCommand { get; }

        public CommandModel ExportBackupLogToFileCommand { get; }

        private void LoadJobDetailLog()
        {
            var type = MessageType;
            var detail = Channel.RunF(s => s.LoadJobLogDetail(BackupId, type));
            OnUiThread(() =>
            {
                JobName = detail.JobName;
                StartTime = detail.StartTime;
                EndTime = detail.EndTime;
                JobStatus = (JobRunStatus)detail.JobStatus;
                Size = detail.Size;
            });
        }

        private long CountRecords()
        {
            var type = MessageType;
            var count = Channel.RunF(s => s.GetCountRecordsOfJobLogDetail(BackupId, type));
            if (count > 0)
            {
                var last = Channel.RunF(s => s.LoadChunkJobLogDetail(BackupId, count - 1, 1, type));
                lock (_syncRoot)
                    _lastLogId = Math.Max(_lastLogId, last.Select(r => r.Id).DefaultIfEmpty().Max());
            }
            return count;
        }

        private void LoadPage(long offset, int limit)
        {
            var type = MessageType;
            var records = Channel.RunF(s => s.LoadChunkJobLogDetail(BackupId, offset, limit, type)) ?? new JobLogRecord[0];
            // A running job may have written lines since they were counted: the page holds them,
            // so the count grows and the next delta starts after them.
            lock (_syncRoot)
                _lastLogId = Math.Max(_lastLogId, records.Select(r => r.Id).DefaultIfEmpty().Max());
            OnUiThread(() =>
            {
                if (offset + records.Length > PaginationItems.TotalCount)
                    PaginationItems.SetTotalCount(offset + records.Length);
                LogItems.Clear();
                foreach (var record in records)
                    LogItems.Add(new JobLogDetailsItemModel(record));
            });
        }

        /// <summary>
        /// Adds the lines written after the newest one loaded: to the page shown when that is the
        /// last page, moving on to the next page when it fills.
        /// </summary>
        private void LoadDeltaJobDetailLog()
        {
            long lastLogId;
            lock (_syncRoot)
                lastLogId = _lastLogId;
            var type = MessageType;
            var delta = Channel.RunF(s => s.LoadDeltaJobLogDetail(BackupId, lastLogId, type));
            var records = delta?.JobLogRecords ?? new JobLogRecord[0];
            if (records.Length == 0)
                return;
            lock (_syncRoot)
                _lastLogId = Math.Max(_lastLogId, records.Max(r => r.Id));

            var wasLastPage = PaginationItems.IsLastPage();
            OnUiThread(() =>
            {
                Size = delta.Size;
                PaginationItems.SetTotalCount(PaginationItems.TotalCount + records.Length);
                if (wasLastPage)
                {
                    foreach (var record in records)
                        LogItems.Add(new JobLogDetailsItemModel(record));
                }
            });
            if (wasLastPage && LogItems.Count > PaginationItems.PageSize)
                PaginationItems.LastPageCommand.Execute(null);
        }

        /// <summary>
        /// Writes the whole log (all lines, whatever page is shown) to the file, after a line with
        /// the job name and start time.
        /// </summary>
        private void ExportBackupLogToFile(string path)
        {
            if (string.IsNullOrEmpty(path))
                throw new ArgumentException("No file given.", nameof(path));
            var type = MessageType;
            var count = Channel.RunF(s => s.GetCountRecordsOfJobLogDetail(BackupId, type));
            using (var writer = new StreamWriter(path, false))
            {
                writer.WriteLine($"{JobName} {StartTime:g}");
                for (long offset = 0; offset < count; offset += ExportChunkSize)
                {
                    var from = offset;
                    var records = Channel.RunF(s => s.LoadChunkJobLogDetail(BackupId, from, ExportChunkSize, type));
                    if (records == null || records.Length == 0)
                        break;
                    foreach (var record in records)
                        writer.WriteLine(new JobLogDetailsItemModel(record).ToString());
                }
            }
        }
    }
}
