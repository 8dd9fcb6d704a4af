/*
 * Tests for the backup job settings model, driven through JobItemsModel against the shared service
 * fixture. Each test creates its own job through the channel, loads that job's settings with
 * LoadSettings, acts through a model command, and then reloads from the service to check what was
 * actually kept. The tests cover rescheduling from a past start time, saving an edited copy of the
 * system account, and a save being refused.
 */
using System;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using PRINORA.Channel.Contract.Tools;
using Xunit;
using ScheduleInfo = PRINORA.Channel.Contract.DataContract.ScheduleInfo.ScheduleInfo;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Job 12: SQL backup options: rescheduling after an option changed, and the system account.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class BackupJobSettingsModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public BackupJobSettingsModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        /// <summary>
        /// Jobs must be loaded first so the new job is in Jobs. Single fails if the id is absent or
        /// appears twice. IsType fails the test if the settings model has another type, and
        /// otherwise returns it typed.
        /// </summary>
        private BackupJobSettingsModel LoadSettings(JobItemsModel jobs, int jobId)
        {
            jobs.LoadJobsCommand.Execute(null);
            jobs.LoadJobSettingsCommand.Execute(jobs.Jobs.Single(j => j.JobId == jobId));
            return Assert.IsType<BackupJobSettingsModel>(jobs.JobSettings);
        }

        [Fact]
        public void RescheduleCommand_SetsNextStartFromSchedule()
        {
            var jobId = _fixture.CreateBackupJob("Scheduled", "scheduled", "Sales");
            // The schedule starts three days ago at 03:00, so the next start has to be moved
            // forward. For example, it is expected at 03:00 within the coming day.
            var startAt = DateTime.Today.AddDays(-3).AddHours(3);
            _fixture.Channel.RunF(s => s.SaveScheduleInfo(jobId, new ScheduleInfo { Enabled = true, StartAt = startAt }));
            var jobs = new JobItemsModel();
            var settings = LoadSettings(jobs, jobId);

            settings.ScheduleInfo.RescheduleCommand.Execute(null);
            // Reload the jobs so NextStartTime holds the service's value after the reschedule.
            jobs.LoadJobsCommand.Execute(null);

            var next = jobs.Jobs.Single(j => j.JobId == jobId).NextStartTime;
            Assert.Equal(startAt.TimeOfDay, next.Value.TimeOfDay);
            // next.Value throws if no next start was set.
            Assert.InRange(next.Value, DateTime.Now, DateTime.Now.AddDays(1));
        }

        [Fact]
        public void SaveJobSystemCredentialsCommand_SavesEditedClone()
        {
            var jobId = _fixture.CreateBackupJob("Account", "account", "Sales");
            var jobs = new JobItemsModel();
            var settings = LoadSettings(jobs, jobId);
            var original = settings.SystemCredentials;

            // The clone is edited, not the loaded object; the check on original below confirms the
            // loaded one kept its empty user name.
            var edited = (SystemCredentialsModel)settings.SystemCredentials.Clone();
            edited.DomainName = "LAB";
            edited.UserName = "backup";
            settings.SystemCredentials = edited;
            edited.SaveJobSystemCredentialsCommand.Execute(settings);

            Assert.Null(original.UserName);
            // LoadSettings fetches again from the service, so these values come from what was
            // saved, not from the edited object.
            var reloaded = LoadSettings(jobs, jobId).SystemCredentials;
            Assert.Equal("backup", reloaded.UserName);
            Assert.Equal("LAB", reloaded.DomainName);
        }

        [Fact]
        public void SaveJobSystemCredentialsCommand_Refused_Throws()
        {
            var jobId = _fixture.CreateBackupJob("NoAccount", "noaccount", "Sales");
            var settings = LoadSettings(new JobItemsModel(), jobId);

            // A fresh job has no user name, so the save is refused, and the message is compared
            // exactly.
            var ex = Assert.Throws<InvalidOperationException>(
                () => settings.SystemCredentials.SaveJobSystemCredentialsCommand.Execute(settings));

            Assert.Equal("A user name is required.", ex.Message);
        }
    }
}
