/*
 * A shared xUnit collection fixture: it starts a BackupServiceHost, points the process-wide
 * AppModel channel at the host's address, and creates a unique temporary folder. Tests create jobs
 * with CreateBackupJob, finish them with RunToEnd, and poll with WaitUntil. StepDelay on the
 * host's service is shared state that each test sets before starting work. Dispose closes the
 * channel first, then the host, then removes the folder.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using BackupServiceStandIn;
using Net.Tortevik.PRINORA.Context.Model;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Destination;
using PRINORA.Channel.Contract.DataContract.Destination.Folder;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup;
using PRINORA.Channel.Contract.Tools;
using Xunit;
using JobInfo = PRINORA.Channel.Contract.DataContract.JobInfo.JobInfo;
using BackupType = PRINORA.Channel.Contract.DataContract.Enum.BackupType;

namespace Backup.Tests.Context
{
    /// <summary>
    /// The backup service stand-in on a free loopback port, and the app model's channel pointed
    /// at it. The model is one per process, so the tests that use it run one after another.
    /// </summary>
    public sealed class BackupServiceFixture : IDisposable
    {
        /// <summary>
        /// This is WaitUntil's deadline for every poll.
        /// </summary>
        public static readonly TimeSpan Timeout = TimeSpan.FromSeconds(20);

        public BackupServiceFixture()
        {
            Host = new BackupServiceHost();
            // The address must be set before Reopen so the channel connects to this host.
            AppModel.Instance.Settings.ServiceAddress = Host.Address;
            AppModel.Instance.AppController.ChannelHandler.Reopen();
            // The "N" format gives 32 hex digits with no dashes, so each fixture gets its own
            // folder.
            Folder = Path.Combine(Path.GetTempPath(), "backup-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Folder);
        }

        public BackupServiceHost Host { get; }

        public string Folder { get; }

        public IDesktopChannel Channel => AppModel.Instance.AppController.ChannelHandler;

        /// <summary>
        /// A backup job of the databases given, writing to a subfolder of Folder.
        /// </summary>
        public int CreateBackupJob(string name, string path, params string[] databases)
        {
            // The id the service returns here is used as the job id in every later call.
            var jobId = Channel.RunF(s => s.SaveJobMetaInfo(null, new JobMetaInfo { Name = name, JobType = JobType.Backup }));
            Channel.RunF(s => s.SaveJobInfo(jobId, new JobInfo
            {
                DataBackupInfo = new DataBackupInfo { DataBases = databases.Select(d => new DbInfo { Name = d }).ToArray() }
            }));
            // Backups go under the fixture's Folder, in the job's own path below it.
            Channel.RunF(s => s.SaveDestinationSettings(DestinationType.Folder, new JobDestinationFolderInfo
            {
                JobId = jobId,
                FolderDestinationSettingsInfo = new FolderDestinationSettingsInfo { Path = Folder },
                JobDestinationSettings = new JobDestinationSettings { Path = path }
            }));
            return jobId;
        }

        /// <summary>
        /// Runs the job with no delay between its steps and waits until it ended; returns the
        /// run's backup id.
        /// </summary>
        public long RunToEnd(int jobId)
        {
            // This count is compared after the run to confirm exactly one new history entry.
            var before = Channel.RunF(s => s.GetCountJobExecHistory(jobId));
            Host.Service.StepDelay = TimeSpan.Zero;
            Assert.True(Channel.RunF(s => s.RunJob(jobId, BackupType.Full, null)));
            // Poll the full job list until this job's status is no longer Running.
            WaitUntil(() => Channel.RunF(s => s.GetAllJobs()).Single(j => j.JobId == jobId).JobStatus != JobStatus.Running);
            // Takes one history entry starting at index 0; its Id is returned as the backup id.
            var runs = Channel.RunF(s => s.LoadJobExecHistory(0, 1, jobId));
            Assert.Equal(before + 1, Channel.RunF(s => s.GetCountJobExecHistory(jobId)));
            return runs[0].Id;
        }

        public static void WaitUntil(Func<bool> condition)
        {
            // The deadline uses UtcNow, so local clock shifts do not move it. With a 20-second
            // limit and 20 ms sleeps, that is roughly 1000 checks at most.
            var end = DateTime.UtcNow + Timeout;
            // The condition is checked before the deadline, so a condition that is already true
            // returns without sleeping.
            while (!condition())
            {
                if (DateTime.UtcNow > end)
                    throw new TimeoutException("Condition not met in time.");
                Thread.Sleep(20);
            }
        }

        public void Dispose()
        {
            AppModel.Instance.AppController.ChannelHandler.Dispose();
            Host.Dispose();
            try
            {
                // Deletes recursively. Only IOException is ignored, so a locked file does not fail
                // teardown, while other exceptions still propagate.
                Directory.Delete(Folder, true);
            }
            catch (IOException)
            {
            }
        }
    }

    /// <summary>
    /// Every class marked [Collection(Name)] shares one fixture instance, and those classes run one
    /// after another.
    /// </summary>
    [CollectionDefinition(Name)]
    public class BackupServiceCollection : ICollectionFixture<BackupServiceFixture>
    {
        public const string Name = "Backup service";
    }
}
