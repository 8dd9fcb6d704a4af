/*
 * Tests the download and restore models against a run that has already finished. Each test runs a
 * job to its end to get a backup id and loads that run's objects. It sets the service's step delay
 * to control how fast the process advances, then starts it and calls RefreshStateCommand to update
 * the item. A non-null ProcessId means the process is still running; null means it ended or was
 * cancelled.
 */
using System;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Jobs 4 and 5: downloading a run's backup files and restoring from a finished run.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class BackupObjectsModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public BackupObjectsModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void Download_RunsToEnd()
        {
            var backupId = _fixture.RunToEnd(_fixture.CreateBackupJob("Download", "download", "Sales"));
            var model = new DownloadObjectsModel(backupId);
            model.LoadCommand.Execute(null);
            var item = model.Objects.Single();
            // This is set after RunToEnd, which resets the delay to zero. Steps of 100 ms keep
            // ProcessId set right after the start.
            _fixture.Host.Service.StepDelay = TimeSpan.FromMilliseconds(100);

            model.StartCommand.Execute(item);
            Assert.NotNull(item.ProcessId);
            // Refresh until ProcessId clears; WaitUntil throws TimeoutException after 20 seconds.
            BackupServiceFixture.WaitUntil(() =>
            {
                model.RefreshStateCommand.Execute(null);
                return item.ProcessId == null;
            });

            Assert.Equal("Sales", item.ObjectName);
            Assert.Equal(100, item.Progress);
        }

        [Fact]
        public void Restore_CancelStopsIt()
        {
            var backupId = _fixture.RunToEnd(_fixture.CreateBackupJob("RestoreRun", "restore-run", "Stock"));
            var model = new RestoreObjectsModel(backupId);
            model.LoadCommand.Execute(null);
            var item = model.Objects.Single();
            item.RestoreTo = "Stock_restored";
            // Ten-second steps make sure the restore cannot finish before the cancel below.
            _fixture.Host.Service.StepDelay = TimeSpan.FromSeconds(10);

            model.StartCommand.Execute(item);
            model.RefreshStateCommand.Execute(null);
            Assert.NotNull(item.ProcessId);
            model.CancelCommand.Execute(item);
            model.RefreshStateCommand.Execute(null);

            Assert.Null(item.ProcessId);
            // The range 0 to 99 is inclusive, so a finished restore reporting 100 fails this
            // check.
            Assert.InRange(item.Progress, 0, 99);
        }
    }
}
