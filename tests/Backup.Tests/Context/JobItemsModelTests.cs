/*
 * Covers the job list's delete command. A job created through the fixture is found in the loaded
 * list, deleted, and then checked both in the model and on the service. A second test clears the
 * command's parameter before execution and expects the run to be reported as cancelled, with the
 * job still in both places.
 */
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.Tools;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Job 7: the job list and deleting a job after confirmation.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class JobItemsModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public JobItemsModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void DeleteJobCommand_DeletesListedJob()
        {
            var jobId = _fixture.CreateBackupJob("Nightly", "nightly", "Sales");
            var model = new JobItemsModel();
            model.LoadJobsCommand.Execute(null);
            var job = model.Jobs.Single(j => j.JobId == jobId);

            model.DeleteJobCommand.Execute(job);

            Assert.DoesNotContain(job, model.Jobs);
            // Asking the service directly proves the delete reached it, not only the local list.
            Assert.DoesNotContain(_fixture.Channel.RunF(s => s.GetAllJobs()), j => j.JobId == jobId);
        }

        [Fact]
        public void DeleteJobCommand_CancelledBeforeExecute_KeepsJob()
        {
            var jobId = _fixture.CreateBackupJob("Weekly", "weekly", "Sales");
            var model = new JobItemsModel();
            model.LoadJobsCommand.Execute(null);
            var job = model.Jobs.Single(j => j.JobId == jobId);
            CommandEventArgs after = null;
            // Setting Parameter to null in BeforeExecute is how the test cancels the delete.
            // AfterExecute then keeps the args so IsCancelled can be checked.
            model.DeleteJobCommand.BeforeExecute += (s, e) => e.Parameter = null;
            model.DeleteJobCommand.AfterExecute += (s, e) => after = e;

            model.DeleteJobCommand.Execute(job);

            Assert.True(after.IsCancelled);
            Assert.Contains(job, model.Jobs);
            Assert.Contains(_fixture.Channel.RunF(s => s.GetAllJobs()), j => j.JobId == jobId);
        }
    }
}
