/*
 * Drives a run's detail log model against the service in three ways: paging a finished run's log,
 * following a run live through controller events, and exporting the whole log to a text file. Each
 * test creates and runs its own backup job, so the number of log lines follows from the databases
 * given. The live test subscribes to the app-wide JobsController and turns each BackupUpdated into
 * a delta load. It waits for a status other than Running, then does a final delta and a full
 * reload. Its handlers are removed in finally because the controller outlives the test.
 */
using System;
using System.IO;
using System.Linq;
using System.Threading;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.Controllers;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Jobs 1 and 3: a run's log, page by page, live while the run goes on, and exported.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class JobLogDetailsModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public JobLogDetailsModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void Pages_OfFinishedRun()
        {
            // 60 databases: a start line, two lines each, an end line = 122 lines, two pages of 100.
            var databases = Enumerable.Range(1, 60).Select(i => "db" + i).ToArray();
            var jobId = _fixture.CreateBackupJob("Large", "large", databases);
            var backupId = _fixture.RunToEnd(jobId);
            var model = new JobLogDetailsModel(jobId, backupId);

            // The header is loaded first, then the pages are counted and the first page is shown.
            // LogItems holds one page at a time, so the first page's messages are copied before
            // moving on.
            model.LoadJobDetailLogCommand.Execute(null);
            model.PaginationItems.LoadPagesCommand.Execute(null);
            model.PaginationItems.FirstPageCommand.Execute(null);
            var firstPage = model.LogItems.Select(i => i.Message).ToList();
            model.PaginationItems.NextPageCommand.Execute(null);

            Assert.Equal("Large", model.JobName);
            Assert.Equal(JobRunStatus.Success, model.JobStatus.Value);
            Assert.Equal(2, model.PaginationItems.PageCount);
            Assert.Equal(100, firstPage.Count);
            Assert.StartsWith("Job \"Large\" started", firstPage[0]);
            // The 122 lines less the 100 on the first page leave 22 on the second and last page.
            Assert.Equal(22, model.LogItems.Count);
            Assert.Equal("Job finished.", model.LogItems.Last().Message);
            Assert.True(model.PaginationItems.IsLastPage());
        }

        [Fact]
        public void LiveUpdates_WhileRunGoesOn()
        {
            var jobId = _fixture.CreateBackupJob("Live", "live", "Sales", "Stock", "Staff");
            var jobs = new JobItemsModel();
            jobs.LoadJobsCommand.Execute(null);
            var controller = AppModel.Instance.AppController.JobsController;
            // The BlockingCollection carries backup ids from the event handler to the test loop.
            // TryTake with a timeout fails the assert instead of hanging if no update arrives.
            var backupIds = new System.Collections.Concurrent.BlockingCollection<long>();
            var ended = new ManualResetEventSlim();
            EventHandler<BackupRoutedEventArgs> onBackup = (s, e) => { if (e.JobId == jobId) backupIds.Add(e.BackupId); };
            EventHandler<JobRoutedEventArgs> onStatus = (s, e) =>
            {
                // Any status other than Running ends the wait, so a failed run also stops the
                // loop. The Success assertion below then reports it.
                if (e.JobId == jobId && e.JobStatus != JobRunStatus.Running)
                    ended.Set();
            };
            controller.BackupUpdated += onBackup;
            controller.JobStatusUpdated += onStatus;
            try
            {
                // StepDelay slows the service so the run is still Running when its log is opened.
                // The first BackupUpdated supplies the run's id.
                _fixture.Host.Service.StepDelay = TimeSpan.FromMilliseconds(300);
                jobs.Jobs.Single(j => j.JobId == jobId).RunJobCommand.Execute(jobId);
                Assert.True(backupIds.TryTake(out var backupId, BackupServiceFixture.Timeout));
                var model = new JobLogDetailsModel(jobId, backupId);
                model.LoadJobDetailLogCommand.Execute(null);
                model.PaginationItems.LoadPagesCommand.Execute(null);
                model.PaginationItems.FirstPageCommand.Execute(null);
                Assert.Equal(JobRunStatus.Running, model.JobStatus.Value);
                var linesAtOpen = model.LogItems.Count;

                // As the view does: each BackupUpdated loads the new lines, the status change reloads the header.
                var end = DateTime.UtcNow + BackupServiceFixture.Timeout;
                while (!ended.IsSet && DateTime.UtcNow < end)
                {
                    // Waiting at most 100 ms per take lets the loop re-check ended and the
                    // deadline between updates.
                    if (backupIds.TryTake(out _, 100))
                        model.LoadDeltaJobDetailLogCommand.Execute(null);
                }
                Assert.True(ended.IsSet);
                // One more delta picks up lines written between the last update and the end. The
                // full reload refreshes the header status from Running to Success.
                model.LoadDeltaJobDetailLogCommand.Execute(null);
                model.LoadJobDetailLogCommand.Execute(null);

                Assert.True(model.LogItems.Count > linesAtOpen);
                Assert.Equal(JobRunStatus.Success, model.JobStatus.Value);
                Assert.Equal("Job finished.", model.LogItems.Last().Message);
                Assert.Contains(model.LogItems, i => i.Message.StartsWith("Database \"Staff\" backed up"));
                // TotalCount equal to the item count shows that the delta loads appended every
                // line of this short run to LogItems.
                Assert.Equal(model.PaginationItems.TotalCount, model.LogItems.Count);
            }
            finally
            {
                controller.BackupUpdated -= onBackup;
                controller.JobStatusUpdated -= onStatus;
            }
        }

        [Fact]
        public void ExportBackupLogToFileCommand_WritesWholeLog()
        {
            var jobId = _fixture.CreateBackupJob("Export", "export", "Sales");
            var backupId = _fixture.RunToEnd(jobId);
            var model = new JobLogDetailsModel(jobId, backupId);
            model.LoadJobDetailLogCommand.Execute(null);
            var path = Path.Combine(_fixture.Folder, "export.txt");

            model.ExportBackupLogToFileCommand.Execute(path);

            var lines = File.ReadAllLines(path);
            // The file opens with a header of job name and start time in general format. One
            // database gives a start line, two database lines and an end line, so the file has
            // five lines in all.
            Assert.Equal($"Export {model.StartTime:g}", lines[0]);
            Assert.Equal(5, lines.Length);
            // Each entry line is time, level in brackets and message, separated by tabs. The
            // pattern accepts any text before the first tab.
            Assert.Matches(@"^.+\t\[Info\]\tJob ""Export"" started\.$", lines[1]);
            Assert.EndsWith("\t[Info]\tJob finished.", lines[4]);
        }
    }
}
