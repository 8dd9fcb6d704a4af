/*
 * Checks that a job's run history lists two runs of the same job newest first. A run picked from
 * that list must open a detail log whose job name and start time match the history entry.
 */
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Job 6: a job's run history, and a run's log opened from it.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class JobExecLogItemsModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public JobExecLogItemsModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void History_ListsRunsNewestFirst_AndOpensRunLog()
        {
            var jobId = _fixture.CreateBackupJob("History", "history", "Sales");
            var first = _fixture.RunToEnd(jobId);
            var second = _fixture.RunToEnd(jobId);
            var model = new JobExecLogItemsModel(jobId);

            // Pages are loaded and the first page selected before Items is read, the same order
            // the log tests keep. With newest first, index 1 holds the first of the two runs.
            model.PaginationItems.LoadPagesCommand.Execute(null);
            model.PaginationItems.FirstPageCommand.Execute(null);
            var run = model.Items[1];
            var log = new JobLogDetailsModel(run.JobId, run.ExecId);
            log.LoadJobDetailLogCommand.Execute(null);

            Assert.Equal(new[] { second, first }, new[] { model.Items[0].ExecId, model.Items[1].ExecId });
            Assert.Equal(JobRunStatus.Success, run.JobStatus.Value);
            Assert.Equal(1, run.ObjectSuccess);
            Assert.Equal("History", log.JobName);
            Assert.Equal(run.StartTime, log.StartTime);
        }
    }
}
