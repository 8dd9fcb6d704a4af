// Stand-in for the backup service behind IDesktopAppService (the desktop app's Windows service): keeps
// the jobs, destinations, connections, runs with their log records and backup files, restore points and
// running downloads/restores that it is sent or makes itself, answers from them, and calls back every
// subscribed client when a run writes to its log or a job's status changes. Runs do no database work:
// each step is written to the run's log. Licence operations always refuse.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.ServiceModel;
using System.Text.RegularExpressions;
using System.Threading;
using System.Threading.Tasks;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.DataContract.Destination;
using PRINORA.Channel.Contract.DataContract.Destination.Folder;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;
using PRINORA.Channel.Contract.DataContract.License;
using PRINORA.Channel.Contract.DataContract.Restore;
using PRINORA.Channel.Contract.OperationContract;
using BackupType = PRINORA.Channel.Contract.DataContract.Enum.BackupType;
using JobInfo = PRINORA.Channel.Contract.DataContract.JobInfo.JobInfo;
using ScheduleInfo = PRINORA.Channel.Contract.DataContract.ScheduleInfo.ScheduleInfo;

namespace BackupServiceStandIn
{
    [ServiceBehavior(InstanceContextMode = InstanceContextMode.Single, ConcurrencyMode = ConcurrencyMode.Multiple)]
    public partial class DesktopAppServiceStandIn : IDesktopAppService
    {
        private const string LicenceRefused = "The licence server refused the request.";

        private readonly object _sync = new object();
        private readonly Dictionary<int, JobRecord> _jobs = new Dictionary<int, JobRecord>();
        private readonly Dictionary<int, DestinationRecord> _destinations = new Dictionary<int, DestinationRecord>();
        private readonly Dictionary<long, CredentialsShortInfo> _credentials = new Dictionary<long, CredentialsShortInfo>();
        private readonly Dictionary<long, RunRecord> _runs = new Dictionary<long, RunRecord>();
        private readonly List<StoredBackup> _storedBackups = new List<StoredBackup>();
        private readonly Dictionary<string, ProcessRecord> _processes = new Dictionary<string, ProcessRecord>();
        private readonly Dictionary<string, ICallbackDesktopAppService> _subscribers = new Dictionary<string, ICallbackDesktopAppService>();
        private JobCommonSettingsInfo _jobCommonSettings = new JobCommonSettingsInfo { TempFolder = Path.GetTempPath() };
        private int _lastJobId;
        private int _lastDestinationId;
        private long _lastCredentialsId;
        private long _lastRunId;
        private long _lastLogId;
        private long _lastObjectId;

        public DesktopAppServiceStandIn(TimeSpan stepDelay)
        {
            StepDelay = stepDelay;
        }

        /// <summary>
        /// The time each step of a run (one database backed up or restored) takes.
        /// </summary>
        public TimeSpan StepDelay { get; set; }

        #region Jobs

        public ResponseInfo<JobShortInfo[]> GetAllJobs()
        {
            lock (_sync)
                return Ok(_jobs.Values.OrderBy(j => j.Id).Select(j => new JobShortInfo
                {
                    JobId = j.Id,
                    JobType = j.Type,
                    JobName = j.Name,
                    JobStatus = j.Status,
                    NextStartTime = j.NextStartTime
                }).ToArray());
        }

        public ResponseInfo<BaseJobSettingsInfo> LoadJobSettings(int jobId)
        {
            lock (_sync)
            {
                if (!_jobs.TryGetValue(jobId, out var job))
                    return JobNotFound<BaseJobSettingsInfo>(jobId);
                var links = _destinations.Values.Where(d => d.Info.JobId == jobId).Select(Link).ToArray();
                if (job.Type == JobType.Restore)
                {
                    return Ok<BaseJobSettingsInfo>(new RestoreJobSettingsInfo
                    {
                        HasValue = true,
                        JobId = job.Id,
                        JobType = job.Type,
                        JobName = job.Name,
                        RestoreJobInfo = job.RestoreInfo,
                        JobLinkDestinationShortInfo = links.FirstOrDefault()
                    });
                }
                return Ok<BaseJobSettingsInfo>(new JobSettingInfo
                {
                    HasValue = true,
                    JobId = job.Id,
                    JobType = job.Type,
                    JobName = job.Name,
                    JobStatus = job.Status,
                    JobInfo = job.JobInfo,
                    ScheduleInfo = job.Schedule,
                    SystemCredentialsInfo = job.SystemCredentials,
                    Destinations = links,
                    JobCommonSettings = _jobCommonSettings
                });
            }
        }

        public ResponseInfo<int> SaveJobMetaInfo(int? jobId, JobMetaInfo jobMetaInfo)
        {
            lock (_sync)
            {
                var job = jobId.HasValue ? Find(jobId.Value) : NewJob(jobMetaInfo.JobType);
                if (job == null)
                    return JobNotFound<int>(jobId.Value);
                job.Name = jobMetaInfo.Name;
                return Ok(job.Id);
            }
        }

        public ResponseInfo<int> SaveJobInfo(int? jobId, JobInfo jobInfo)
        {
            lock (_sync)
            {
                var job = jobId.HasValue ? Find(jobId.Value) : NewJob(JobType.Backup);
                if (job == null)
                    return JobNotFound<int>(jobId.Value);
                job.JobInfo = jobInfo;
                return Ok(job.Id);
            }
        }

        public ResponseInfo<int> SaveRestoreJobInfo(int? jobId, RestoreJobInfo info)
        {
            lock (_sync)
            {
                var job = jobId.HasValue ? Find(jobId.Value) : NewJob(JobType.Restore);
                if (job == null)
                    return JobNotFound<int>(jobId.Value);
                if (job.Type != JobType.Restore)
                    return Fail<int>($"Job {job.Id} is not a restore job.");
                info.JobCredentialsInfo = info.JobCredentialsInfo ?? job.RestoreInfo?.JobCredentialsInfo;
                job.RestoreInfo = info;
                return Ok(job.Id);
            }
        }

        public ResponseInfo<bool> DeleteJob(int jobId)
        {
            lock (_sync)
            {
                if (!_jobs.Remove(jobId))
                    return JobNotFound<bool>(jobId);
                foreach (var id in _destinations.Values.Where(d => d.Info.JobId == jobId).Select(d => d.Id).ToList())
                    _destinations.Remove(id);
                return Ok(true);
            }
        }

        public ResponseInfo<bool> SaveScheduleInfo(int jobId, ScheduleInfo scheduleInfo)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<bool>(jobId);
                job.Schedule = scheduleInfo;
                return Ok(true);
            }
        }

        /// <summary>
        /// Works out the job's next start from its schedule: its start time if still ahead, else
        /// the next day's time of day after now; none when the schedule is off.
        /// </summary>
        public ResponseInfo<bool> RescheduleJob(int jobId)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<bool>(jobId);
                var schedule = job.Schedule;
                if (schedule == null || !schedule.Enabled)
                {
                    job.NextStartTime = null;
                }
                else
                {
                    var now = DateTime.Now;
                    var next = schedule.StartAt;
                    if (next <= now)
                    {
                        next = now.Date + schedule.StartAt.TimeOfDay;
                        if (next <= now)
                            next = next.AddDays(1);
                    }
                    job.NextStartTime = next;
                }
                return Ok(true);
            }
        }

        public ResponseInfo<JobCommonSettingsInfo> GetJobCommonInfo()
        {
            lock (_sync)
                return Ok(_jobCommonSettings);
        }

        public ResponseInfo<bool> SaveJobCommonInfo(JobCommonSettingsInfo jobCommonInfo)
        {
            lock (_sync)
                _jobCommonSettings = jobCommonInfo;
            return Ok(true);
        }

        #endregion

        #region Credentials

        public ResponseInfo<SystemCredentialsInfo> LoadSystemCredentials(int jobId)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                return job == null ? JobNotFound<SystemCredentialsInfo>(jobId) : Ok(job.SystemCredentials);
            }
        }

        public ResponseInfo<int> SaveJobSystemCredentials(int jobId, SystemCredentialsInfo value)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<int>(jobId);
                if (string.IsNullOrEmpty(value?.UserName))
                    return Fail<int>("A user name is required.");
                job.SystemCredentials = value;
                return Ok(job.Id);
            }
        }

        public ResponseInfo<CredentialsShortInfo[]> GetAllJobShortCredentials()
        {
            lock (_sync)
                return Ok(_credentials.Values.ToArray());
        }

        public ResponseInfo<CredentialsShortInfo> GetJobCredentials(int jobId)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<CredentialsShortInfo>(jobId);
                return Ok(job.CredentialsId.HasValue && _credentials.TryGetValue(job.CredentialsId.Value, out var c) ? c : null);
            }
        }

        public ResponseInfo<CredentialsShortInfo> SaveCredentials(CredentialsShortInfo jobCredentialsInfo)
        {
            lock (_sync)
            {
                if (!jobCredentialsInfo.Id.HasValue)
                    jobCredentialsInfo.Id = ++_lastCredentialsId;
                _credentials[jobCredentialsInfo.Id.Value] = jobCredentialsInfo;
                return Ok(jobCredentialsInfo);
            }
        }

        public ResponseInfo<bool> SaveJobCredentials(int jobId, long credentialsId)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<bool>(jobId);
                if (!_credentials.TryGetValue(credentialsId, out var credentials))
                    return Fail<bool>($"Connection {credentialsId} not found.");
                job.CredentialsId = credentialsId;
                var info = new JobCredentialsInfo
                {
                    CredentialsId = credentialsId,
                    Name = credentials.Name,
                    ServerType = credentials.ServerType
                };
                if (job.RestoreInfo != null)
                    job.RestoreInfo.JobCredentialsInfo = info;
                if (job.JobInfo != null)
                    job.JobInfo.JobCredentialsInfo = info;
                return Ok(true);
            }
        }

        #endregion

        #region Destinations

        public ResponseInfo<BaseJobDestintionInfo> LoadDefaultDestinationSettings(int jobId, DestinationType destinationType, string tag)
        {
            // Only a folder destination gets defaults here. Any other DestinationType gets a
            // failed response, even though the contract also has token, authorisation and proxy
            // operations for other destination kinds. SaveDestinationSettings refuses them in the
            // same way, so no non-folder destination is ever stored.
            if (destinationType != DestinationType.Folder)
                return Fail<BaseJobDestintionInfo>($"{destinationType} destinations are not supported by this service.");
            return Ok<BaseJobDestintionInfo>(new JobDestinationFolderInfo
            {
                JobId = jobId,
                IsDefaultAdvancedSetting = true,
                FolderDestinationSettingsInfo = new FolderDestinationSettingsInfo { Path = string.Empty },
                FolderAccessInfo = new FolderAccessInfo(),
                JobDestinationSettings = new JobDestinationSettings { Path = string.Empty, KeepInfo = new KeepInfo(), IncKeepInfo = new KeepInfo() }
            });
        }

        public ResponseInfo<BaseJobDestintionInfo> LoadDestinationSettings(int jobId, int destinationId, DestinationType destinationType, string tag)
        {
            lock (_sync)
            {
                if (!_destinations.TryGetValue(destinationId, out var destination) || destination.Type != destinationType)
                    return Fail<BaseJobDestintionInfo>($"Destination {destinationId} ({destinationType}) not found.");
                return Ok(destination.Info);
            }
        }

        public ResponseInfo<BaseJobDestintionInfo[]> GetAllDestinations()
        {
            lock (_sync)
                return Ok(_destinations.Values.Select(d => d.Info).ToArray());
        }

        /// <summary>
        /// Stores a job's destination (a new one gets its id); a restore job reads from one
        /// destination only, so its others are dropped.
        /// </summary>
        public ResponseInfo<JobLinkDestinationShortInfo> SaveDestinationSettings(DestinationType destinationType, BaseJobDestintionInfo jobDestintionInfo)
        {
            lock (_sync)
            {
                if (!(jobDestintionInfo is JobDestinationFolderInfo folder))
                    return Fail<JobLinkDestinationShortInfo>($"{destinationType} destinations are not supported by this service.");
                if (string.IsNullOrEmpty(folder.FolderDestinationSettingsInfo?.Path))
                    return Fail<JobLinkDestinationShortInfo>("A folder is required.");
                var job = jobDestintionInfo.JobId.HasValue ? Find(jobDestintionInfo.JobId.Value) : null;
                if (job == null)
                    return Fail<JobLinkDestinationShortInfo>("The destination belongs to no known job.");
                if (!jobDestintionInfo.DestinationId.HasValue)
                    jobDestintionInfo.DestinationId = ++_lastDestinationId;
                if (job.Type == JobType.Restore)
                {
                    foreach (var id in _destinations.Values.Where(d => d.Info.JobId == job.Id && d.Id != jobDestintionInfo.DestinationId).Select(d => d.Id).ToList())
                        _destinations.Remove(id);
                }
                var record = new DestinationRecord { Id = jobDestintionInfo.DestinationId.Value, Type = destinationType, Info = jobDestintionInfo };
                _destinations[record.Id] = record;
                return Ok(Link(record));
            }
        }

        #endregion

        #region Runs and logs

        public ResponseInfo<bool> RunJob(int jobId, BackupType backupType, string applicationKey)
        {
            RunRecord run;
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<bool>(jobId);
                if (job.Status == JobStatus.Running)
                    return Ok(false);
                run = new RunRecord
                {
                    Id = ++_lastRunId,
                    JobId = jobId,
                    BackupType = backupType,
                    StartTime = DateTime.Now,
                    Status = JobStatus.Running
                };
                _runs[run.Id] = run;
                job.Status = JobStatus.Running;
            }
            NotifyJobStatus(jobId, JobStatus.Running);
            Task.Run(() => Execute(run));
            return Ok(true);
        }

        public ResponseInfo<JobLogDetail> LoadJobLogDetail(long backupId, MessageType messageType)
        {
            lock (_sync)
            {
                if (!_runs.TryGetValue(backupId, out var run))
                    return RunNotFound<JobLogDetail>(backupId);
                return Ok(new JobLogDetail
                {
                    JobId = run.JobId,
                    JobName = Find(run.JobId)?.Name,
                    JobStatus = run.Status,
                    StartTime = run.StartTime,
                    EndTime = run.EndTime,
                    JobBackupInfos = run.Backups.ToArray(),
                    JobBackupResultInfos = run.Results.ToArray(),
                    Size = run.Backups.Sum(b => b.Size),
                    ArchiveSize = run.Backups.Sum(b => b.ArchiveSize)
                });
            }
        }

        public ResponseInfo<long> GetCountRecordsOfJobLogDetail(long backupId, MessageType messageType)
        {
            lock (_sync)
                return _runs.TryGetValue(backupId, out var run)
                    ? Ok((long)Records(run, messageType).Count())
                    : RunNotFound<long>(backupId);
        }

        public ResponseInfo<JobLogRecord[]> LoadChunkJobLogDetail(long backupId, long offset, int limit, MessageType messageType)
        {
            lock (_sync)
                return _runs.TryGetValue(backupId, out var run)
                    ? Ok(Records(run, messageType).Skip((int)offset).Take(limit).ToArray())
                    : RunNotFound<JobLogRecord[]>(backupId);
        }

        public ResponseInfo<JobLogDetailDelta> LoadDeltaJobLogDetail(long backupId, long backupLogId, MessageType messageType)
        {
            lock (_sync)
            {
                if (!_runs.TryGetValue(backupId, out var run))
                    return RunNotFound<JobLogDetailDelta>(backupId);
                return Ok(new JobLogDetailDelta
                {
                    JobLogRecords = Records(run, messageType).Where(r => r.Id > backupLogId).ToArray(),
                    JobBackupInfos = run.Backups.ToArray(),
                    JobBackupResultInfos = run.Results.ToArray(),
                    Size = run.Backups.Sum(b => b.Size),
                    ArchiveSize = run.Backups.Sum(b => b.ArchiveSize)
                });
            }
        }

        public ResponseInfo<JobExecInfo[]> LoadJobExecHistory(long offset, int limit, int jobId)
        {
            lock (_sync)
                return Ok(_runs.Values.Where(r => r.JobId == jobId).OrderByDescending(r => r.Id)
                    .Skip((int)offset).Take(limit)
                    .Select(r => new JobExecInfo
                    {
                        Id = r.Id,
                        BackupType = (PRINORA.Channel.Contract.DataContract.BackupType)(byte)r.BackupType,
                        StartTime = r.StartTime,
                        JobStatus = r.Status,
                        Size = r.Backups.Sum(b => b.Size),
                        ObjectSuccess = r.Results.Count(x => x.BackupObjectStatus == BackupObjectStatus.Success),
                        ObjectNoSuccess = r.Results.Count(x => x.BackupObjectStatus != BackupObjectStatus.Success)
                    }).ToArray());
        }

        public ResponseInfo<long> GetCountJobExecHistory(long jobId)
        {
            lock (_sync)
                return Ok((long)_runs.Values.Count(r => r.JobId == jobId));
        }

        #endregion

        #region Restore, download

        /// <summary>
        /// The objects whose backups lie in the job's destination, each with its backup points.
        /// </summary>
        public ResponseInfo<RestoreItemsSourceInfo> SearchOnDestination(int jobId, BackupType[] backupTypes)
        {
            lock (_sync)
            {
                var job = Find(jobId);
                if (job == null)
                    return JobNotFound<RestoreItemsSourceInfo>(jobId);
                var destination = _destinations.Values.FirstOrDefault(d => d.Info.JobId == jobId);
                if (destination == null)
                    return Fail<RestoreItemsSourceInfo>($"Job {jobId} has no destination to search.");
                var place = Place(destination);
                var items = _storedBackups
                    .Where(b => b.Place == place && (backupTypes == null || backupTypes.Contains(b.BackupType)))
                    .GroupBy(b => b.Info.ObjectName)
                    .Select(g => new RestoreItemSourceInfo
                    {
                        ObectName = g.Key,
                        IsFolderBackup = g.First().Info.ObjectType == ObjectType.FolderFullBackup,
                        RestorePointInfos = g.Select(b => new RestorePointInfo { DateTime = b.Info.BackupAt, BackupType = (byte)b.BackupType }).ToArray()
                    }).ToArray();
                return Ok(new RestoreItemsSourceInfo { Items = items });
            }
        }

        /// <summary>
        /// The database name a backup file holds: its name without extensions and without the
        /// date and time a backup adds.
        /// </summary>
        public ResponseInfo<string> CorrectBackupName(string dbName)
        {
            var name = Path.GetFileName(dbName ?? string.Empty);
            while (Regex.IsMatch(name, @"\.[A-Za-z0-9]{1,4}$"))
                name = name.Substring(0, name.LastIndexOf('.'));
            var withoutDate = Regex.Replace(name, @"[_\- ]?\d{8}(?:[_\-]?\d{4,6})?$", string.Empty);
            return Ok(withoutDate.Length > 0 ? withoutDate : name);
        }

        public ResponseInfo<JobBackupObjectsInfo> LoadJobBackupObjects(long backupId)
        {
            lock (_sync)
            {
                if (!_runs.TryGetValue(backupId, out var run))
                    return RunNotFound<JobBackupObjectsInfo>(backupId);
                var job = Find(run.JobId);
                var credentials = job?.CredentialsId.HasValue == true && _credentials.TryGetValue(job.CredentialsId.Value, out var c) ? c : null;
                return Ok(new JobBackupObjectsInfo
                {
                    BackupId = backupId,
                    CredentialsId = (int)(credentials?.Id ?? 0),
                    CredentialName = credentials?.Name,
                    JobBackups = run.Backups.ToArray(),
                    JobBackupResults = run.Results.ToArray()
                });
            }
        }

        public ResponseInfo<string> StartDownloadBackup(long backupObjectId, int processId) =>
            StartProcess(backupObjectId, false, $"download-{processId}", null);

        public ResponseInfo<string> StartDatabaseRestore(RestoreDatabaseInfo info) =>
            StartProcess(info.BackupObjectId, true, $"restore-{info.ProcessId}", info.DestinationDatabaseName);

        public ResponseInfo<string> StartFolderRestore(RestoreFolderInfo info) =>
            StartProcess(info.BackupObjectId, true, $"restore-{info.ProcessId}", info.DestinationFolderPath);

        public ResponseInfo<Dictionary<long, double>> LoadRestoreState() => ProcessState(true);

        public ResponseInfo<Dictionary<long, double>> LoadDownloadState() => ProcessState(false);

        public ResponseInfo<bool> CloseProcess(string processId)
        {
            lock (_sync)
                return Ok(processId != null && _processes.Remove(processId));
        }

        #endregion

        #region Subscribe, ping, licence

        public string Subscribe()
        {
            var callback = OperationContext.Current.GetCallbackChannel<ICallbackDesktopAppService>();
            var id = Guid.NewGuid().ToString("N");
            lock (_sync)
                _subscribers[id] = callback;
            return id;
        }

        public void Unsubscribe(string id)
        {
            lock (_sync)
                _subscribers.Remove(id ?? string.Empty);
        }

        public ResponseInfo<bool> Ping() => Ok(true);

        public ResponseInfo<LicenseInfo> ActivateLicenseKey(string activationKey) => Fail<LicenseInfo>(LicenceRefused);

        public ResponseInfo<LicenseInfo> GetLicense(bool synkByServer) => Fail<LicenseInfo>(LicenceRefused);

        public ResponseInfo<LicenseInfo> RemoveLicense() => Fail<LicenseInfo>(LicenceRefused);

        #endregion

        #region Run execution

        private void Execute(RunRecord run)
        {
            JobRecord job;
            lock (_sync)
                job = Find(run.JobId);
            var ok = job != null;
            try
            {
                Write(run, MessageType.Info, $"Job \"{job?.Name}\" started.");
                if (job?.Type == JobType.Restore)
                    ok = RunRestore(run, job);
                else if (job != null)
                    ok = RunBackup(run, job);
            }
            catch (Exception ex)
            {
                ok = false;
                Write(run, MessageType.Error, ex.Message);
            }

            var status = ok ? JobStatus.Success : JobStatus.Failed;
            Write(run, ok ? MessageType.Info : MessageType.Error, ok ? "Job finished." : "Job failed.");
            lock (_sync)
            {
                run.Status = status;
                run.EndTime = DateTime.Now;
                if (job != null)
                    job.Status = status;
            }
            NotifyJobStatus(run.JobId, status);
        }

        private bool RunBackup(RunRecord run, JobRecord job)
        {
            var databases = job.JobInfo?.DataBackupInfo?.DataBases ?? new PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup.DbInfo[0];
            if (databases.Length == 0)
            {
                Write(run, MessageType.Error, "No database is selected for backup.");
                return false;
            }

            List<DestinationRecord> destinations;
            lock (_sync)
                destinations = _destinations.Values.Where(d => d.Info.JobId == job.Id).ToList();

            foreach (var database in databases)
            {
                Thread.Sleep(StepDelay);
                var backupAt = DateTime.Now;
                var backup = new JobBackupInfo
                {
                    ObjectId = Interlocked.Increment(ref _lastObjectId),
                    ObjectName = database.Name,
                    FullObjectName = $"{database.Name}{backupAt:yyyyMMddHHmmss}.bak",
                    ObjectType = ObjectTypeOf(run.BackupType),
                    IsSuccess = true,
                    BackupAt = backupAt
                };
                lock (_sync)
                {
                    run.Backups.Add(backup);
                    run.Results.Add(new JobBackupResultInfo
                    {
                        ObjectId = backup.ObjectId,
                        ObjectName = backup.ObjectName,
                        FullObjectName = backup.FullObjectName,
                        ObjectType = backup.ObjectType,
                        BackupObjectStatus = BackupObjectStatus.Success
                    });
                }
                Write(run, MessageType.Info, $"Database \"{database.Name}\" backed up to \"{backup.FullObjectName}\".");

                if (destinations.Count == 0)
                    Write(run, MessageType.Warning, $"The job has no destination: \"{backup.FullObjectName}\" is kept nowhere.");
                foreach (var destination in destinations)
                {
                    lock (_sync)
                        _storedBackups.Add(new StoredBackup { Info = backup, BackupType = run.BackupType, Place = Place(destination) });
                    Write(run, MessageType.Info, $"\"{backup.FullObjectName}\" sent to {destination.Type} \"{Place(destination)}\".");
                }
            }
            return true;
        }

        private bool RunRestore(RunRecord run, JobRecord job)
        {
            var info = job.RestoreInfo;
            if (info == null)
            {
                Write(run, MessageType.Error, "Nothing to restore.");
                return false;
            }

            if (info.RestoreOpperationType == PRINORA.Channel.Contract.DataContract.Restore.RestoreOperationType.RestoreSingleBackup)
            {
                Thread.Sleep(StepDelay);
                var single = info.RestoreJobSingleInfo;
                if (string.IsNullOrEmpty(single?.PathToFile) || !File.Exists(single.PathToFile))
                {
                    Write(run, MessageType.Error, $"Backup file \"{single?.PathToFile}\" not found.");
                    return false;
                }
                var target = single.IsUseRenaming && !string.IsNullOrEmpty(single.RenameTo) ? single.RenameTo : single.ObjectName;
                Write(run, MessageType.Info, $"Database \"{target}\" restored from file \"{single.PathToFile}\".");
                return true;
            }

            var items = info.RestoreItemInfos ?? new RestoreItemInfo[0];
            if (items.Length == 0)
            {
                Write(run, MessageType.Error, "Nothing to restore.");
                return false;
            }

            string place;
            lock (_sync)
            {
                var destination = _destinations.Values.FirstOrDefault(d => d.Info.JobId == job.Id);
                place = destination == null ? null : Place(destination);
            }

            var ok = true;
            foreach (var item in items)
            {
                Thread.Sleep(StepDelay);
                StoredBackup found;
                lock (_sync)
                    found = _storedBackups
                        .Where(b => b.Place == place && b.Info.ObjectName == item.RestoreObjectName
                                    && (!item.TimeStamp.HasValue || b.Info.BackupAt == item.TimeStamp.Value))
                        .OrderByDescending(b => b.Info.BackupAt)
                        .FirstOrDefault();
                if (found == null)
                {
                    ok = false;
                    Write(run, MessageType.Error, $"No backup of \"{item.RestoreObjectName}\" of {item.TimeStamp:u} found on the destination.");
                    continue;
                }
                var target = string.IsNullOrEmpty(item.RenameTo) ? item.RestoreObjectName : item.RenameTo;
                Write(run, MessageType.Info,
                    $"Database \"{target}\" restored from \"{found.Info.FullObjectName}\" (backup of {found.Info.BackupAt:u}).");
            }
            return ok;
        }

        private void Write(RunRecord run, MessageType type, string text)
        {
            lock (_sync)
                run.Records.Add(new JobLogRecord
                {
                    Id = ++_lastLogId,
                    TimeStamp = DateTime.Now,
                    MessageType = type,
                    MessageText = text
                });
            Notify(c => c.BackupUpdated(run.JobId, run.Id));
        }

        private void NotifyJobStatus(int jobId, JobStatus status) => Notify(c => c.JobStatusUpdated(jobId, status));

        /// <summary>
        /// Calls every subscriber; one whose channel fails is dropped.
        /// </summary>
        private void Notify(Action<ICallbackDesktopAppService> call)
        {
            List<KeyValuePair<string, ICallbackDesktopAppService>> subscribers;
            lock (_sync)
                subscribers = _subscribers.ToList();
            foreach (var subscriber in subscribers)
            {
                try
                {
                    call(subscriber.Value);
                }
                catch (Exception ex) when (ex is CommunicationException || ex is TimeoutException || ex is ObjectDisposedException)
                {
                    lock (_sync)
                        _subscribers.Remove(subscriber.Key);
                }
            }
        }

        #endregion

        #region Helpers

        private ResponseInfo<string> StartProcess(long objectId, bool isRestore, string processId, string target)
        {
            lock (_sync)
            {
                var backup = _runs.Values.SelectMany(r => r.Backups).FirstOrDefault(b => b.ObjectId == objectId);
                if (backup == null)
                    return Fail<string>($"Backup object {objectId} not found.");
                if (isRestore && string.IsNullOrEmpty(target))
                    return Fail<string>("Nowhere to restore to.");
                _processes[processId] = new ProcessRecord { ObjectId = objectId, IsRestore = isRestore, Started = DateTime.Now };
                return Ok(processId);
            }
        }

        /// <summary>
        /// Progress of the running processes of one kind, from the time they have run (five steps
        /// long); finished ones are dropped.
        /// </summary>
        private ResponseInfo<Dictionary<long, double>> ProcessState(bool isRestore)
        {
            lock (_sync)
            {
                var duration = Math.Max(1, StepDelay.TotalMilliseconds * 5);
                var result = new Dictionary<long, double>();
                foreach (var process in _processes.Where(p => p.Value.IsRestore == isRestore).ToList())
                {
                    var progress = (DateTime.Now - process.Value.Started).TotalMilliseconds / duration * 100;
                    if (progress >= 100)
                        _processes.Remove(process.Key);
                    else
                        result[process.Value.ObjectId] = progress;
                }
                return Ok(result);
            }
        }

        private JobRecord NewJob(JobType type)
        {
            var job = new JobRecord { Id = ++_lastJobId, Type = type, Name = $"{type} job" };
            if (type == JobType.Restore)
                job.RestoreInfo = new RestoreJobInfo();
            _jobs[job.Id] = job;
            return job;
        }

        private JobRecord Find(int jobId) => _jobs.TryGetValue(jobId, out var job) ? job : null;

        private static IEnumerable<JobLogRecord> Records(RunRecord run, MessageType type) =>
            run.Records.Where(r => type == MessageType.All || r.MessageType == type);

        private static ObjectType ObjectTypeOf(BackupType backupType)
        {
            switch (backupType)
            {
                case BackupType.Diff:
                    return ObjectType.DatabaseDifferentialBackup;
                case BackupType.TranLog:
                case BackupType.TranLogCopyOnly:
                    return ObjectType.DatabaseTransactionLogBackup;
                default:
                    return ObjectType.DatabaseFullBackup;
            }
        }

        /// <summary>
        /// Where a destination puts its files: its type, storage and the job's path in it.
        /// </summary>
        private static string Place(DestinationRecord destination)
        {
            var folder = (destination.Info as JobDestinationFolderInfo)?.FolderDestinationSettingsInfo?.Path ?? string.Empty;
            var path = destination.Info.JobDestinationSettings?.Path ?? string.Empty;
            return $"{destination.Type}:{folder.TrimEnd('/', '\\')}/{path.Trim('/', '\\')}";
        }

        private static JobLinkDestinationShortInfo Link(DestinationRecord destination) =>
            new JobLinkDestinationShortInfo
            {
                Destination = new DestinationShortInfo
                {
                    Id = destination.Id,
                    DestinationType = destination.Type,
                    Name = (destination.Info as JobDestinationFolderInfo)?.FolderDestinationSettingsInfo?.Path
                },
                JobDestination = new JobDestinationShortInfo
                {
                    Path = destination.Info.JobDestinationSettings?.Path,
                    IsEmergency = destination.Info.JobDestinationSettings?.JobDestinationType == JobDestinationType.Emergency
                }
            };

        private static ResponseInfo<T> Ok<T>(T value) => new ResponseInfo<T>(value);

        private static ResponseInfo<T> Fail<T>(string message) => new ResponseInfo<T>().SetError(message);

        private static ResponseInfo<T> JobNotFound<T>(int jobId) => Fail<T>($"Job {jobId} not found.");

        private static ResponseInfo<T> RunNotFound<T>(long backupId) => Fail<T>($"Backup {backupId} not found.");

        private sealed class JobRecord
        {
            public int Id;
            public string Name;
            public JobType Type;
            public JobStatus Status;
            public DateTime? NextStartTime;
            public JobInfo JobInfo;
            public RestoreJobInfo RestoreInfo;
            public ScheduleInfo Schedule;
            public SystemCredentialsInfo SystemCredentials;
            public long? CredentialsId;
        }

        private sealed class DestinationRecord
        {
            public int Id;
            public DestinationType Type;
            public BaseJobDestintionInfo Info;
        }

        private sealed class RunRecord
        {
            public long Id;
            public int JobId;
            public BackupType BackupType;
            public DateTime StartTime;
            public DateTime? EndTime;
            public JobStatus Status;
            public readonly List<JobLogRecord> Records = new List<JobLogRecord>();
            public readonly List<JobBackupInfo> Backups = new List<JobBackupInfo>();
            public readonly List<JobBackupResultInfo> Results = new List<JobBackupResultInfo>();
        }

        private sealed class StoredBackup
        {
            public JobBackupInfo Info;
            public BackupType BackupType;
            public string Place;
        }

        private sealed class ProcessRecord
        {
            public long ObjectId;
            public bool IsRestore;
            public DateTime Started;
        }

        #endregion
    }
}
