/*
 * Walks restore jobs through the same models and watcher wiring the settings views use, reaching
 * the service through the fixture. The main test creates a job by naming it and gives it a folder
 * destination and credentials. It then searches the folder for restore points left by two backup
 * runs, picks and renames a database, reloads the saved settings and runs the job to check its
 * log. Other tests cover a single-file restore renamed through a clone, a search on a job without
 * a destination that ends in Error, and app-wide common settings saved on change.
 */
using System;
using System.IO;
using System.Linq;
using System.Threading;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Destination;
using Net.Tortevik.PRINORA.Context.Model.Destination.File;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreItems;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreSingle;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Net.Tortevik.PRINORA.Context.Watcher;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.Tools;
using Tortevik.SqlServerMeta;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// Jobs 8 to 11: setting up a restore job as its settings view does (watchers save it), picking
    /// and renaming what it restores, running it; a single-file restore; a destination search
    /// that fails.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class RestoreJobSettingModelTests
    {
        private readonly BackupServiceFixture _fixture;

        public RestoreJobSettingModelTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void RestoreJob_SetUpThroughWatchers_RestoresPickedPointRenamed()
        {
            // Two runs of a backup job leave two restore points of Sales in the folder.
            var backupJobId = _fixture.CreateBackupJob("Source", "restore-src", "Sales", "Stock");
            _fixture.RunToEnd(backupJobId);
            _fixture.RunToEnd(backupJobId);
            // The saved credentials returned by the service are later applied to the job through
            // SaveJobCredentialsCommand. Their name is what the reloaded settings must report.
            var credentials = _fixture.Channel.RunF(s => s.SaveCredentials(
                new CredentialsShortInfo { Name = "Local SQL", ServerType = ServerType.LocalSqlServer }));
            var jobs = new JobItemsModel();
            jobs.LoadJobsCommand.Execute(null);
            // The model gets the loaded job list. The job appears in that list after the first
            // save, which the Single lookup below relies on.
            var model = new RestoreJobSettingModel(jobs);

            // Name: the meta watcher saves it, which creates the job.
            var metaWatcher = new ModelWatcher(false, "JobName") { Model = model };
            metaWatcher.PropertyChanged += (s, e) => model.SaveJobMetaInfoCommand.Execute(null);
            model.JobName = "Restore Sales";
            Assert.True(model.JobId.HasValue);
            var jobItem = jobs.Jobs.Single(j => j.JobId == model.JobId);

            // Destination: the folder the backups went to, picked from the type menu.
            var types = new DestinationTypesModel { IsUnknownDestinationSupported = true };
            // This handler supplies the item for the Unknown type. The test expects that file item
            // to be the first entry in the menu.
            types.AfterCreateDestinationTypeItemModel += (s, e) =>
            {
                if (e.Argument == DestinationType.Unknown)
                    e.Result = new FileDestinationTypeItemModel(s as DestinationTypesModel);
            };
            DestinationTypeItemModel picked = null;
            // AfterExecute hands back the chosen item, as the menu's caller receives it.
            types.SelectDestinationTypeCommand.AfterExecute += (s, e) => picked = e.Parameter as DestinationTypeItemModel;
            Assert.IsType<FileDestinationTypeItemModel>(types.DestinationTypes[0]);
            types.SelectDestinationTypeCommand.Execute(types.DestinationTypes.Single(t => t.Destination.DestinationType.Value == DestinationType.Folder));
            // The factory builds a destination model for the picked type and this job. For Folder,
            // the test expects a FolderJobDestinationInfoModel.
            var destination = Assert.IsType<FolderJobDestinationInfoModel>(BaseJobDestinationInfoModel.CreateJobDestinationInfoModel(
                picked.Destination.DestinationType, model.JobId.Value, null, null, picked));
            destination.FolderPath = _fixture.Folder;
            // The path is relative to the folder and matches where the backup job wrote. The
            // caption check later expects the folder and this path joined by a slash.
            destination.JobDestinationSettings.Path = "restore-src";
            destination.SaveDestinationSettingsCommand.Execute(null);
            // The job's destination item is built from the saved destination's id, configuration
            // name and path. RetoreJobInfoSaveCommand then stores it with the job info.
            model.JobDestinationItemModel = new JobDestinationItemModel(destination.DestinationType.Value,
                destination.DestinationId, destination.GetConfigurationName(), destination.JobDestinationSettings.Path);
            model.JobInfo.RetoreJobInfoSaveCommand.Execute(null);
            model.JobCredentials.SaveJobCredentialsCommand.Execute(new CredentialsShortItemModel(credentials));

            // Search, then the info watcher saves each change once the source is found.
            var saves = 0;
            // This watcher gets the whole JobInfo and no property name. Both its property and its
            // collection events lead to SaveWhenFound.
            var infoWatcher = new ModelWatcher(true) { Model = model.JobInfo };
            void SaveWhenFound()
            {
                // Changes made while the source is not found are not saved. Once the source is
                // found, each change goes to the service and is counted in saves.
                if (model.JobInfo.RestoreSource.StateOfLoadSource.Value == SearchBackupForRestoreStatus.SourceIsFound)
                {
                    model.JobInfo.RetoreJobInfoSaveCommand.Execute(null);
                    saves++;
                }
            }
            infoWatcher.PropertyChanged += (s, e) => SaveWhenFound();
            infoWatcher.CollectionChanged += (s, e) => SaveWhenFound();
            model.JobInfo.RestoreSource.SearchBackupCommand.Execute(CancellationToken.None);
            // The state can still be Searching right after Execute returns, so the test waits
            // until it changes before reading the result.
            BackupServiceFixture.WaitUntil(() => model.JobInfo.RestoreSource.StateOfLoadSource.Value != SearchBackupForRestoreStatus.Searching);
            Assert.Equal(SearchBackupForRestoreStatus.SourceIsFound, model.JobInfo.RestoreSource.StateOfLoadSource.Value);
            var sales = model.JobInfo.RestoreSource.RestoreObjects.Single(o => o.ObjectName == "Sales");
            // Two runs of the backup job give Sales two restore points, exactly one of them marked
            // IsLast.
            Assert.Equal(2, sales.RestorePoints.Count);
            var last = sales.RestorePoints.Single(p => p.IsLast);

            // Pick Sales at its latest point; rename it on a clone, copied back as on OK.
            var item = new RestoreObjectItemDbModel(model.JobInfo);
            // The item is added before its object and point are set, so both the collection change
            // and each later assignment can reach the info watcher.
            model.JobInfo.RestoreItems.Add(item);
            item.RestoreObject = sales;
            item.RestoreObjectPoint = last;
            var clone = (RestoreObjectItemDbModel)item.Clone();
            clone.IsUseRenaming = true;
            clone.RenameTo = "Sales_copy";
            // The item is still false after the clone was changed, which shows the clone does not
            // share state with the item.
            Assert.False(item.IsUseRenaming);
            item.IsUseRenaming = clone.IsUseRenaming;
            item.RenameTo = clone.RenameTo;
            // Five changes follow the search: the add and four assignments. The test only requires
            // at least four saves rather than an exact count.
            Assert.True(saves >= 4);

            // The checks below run on the settings model the job list loads for this job, not on
            // the model built above.
            jobs.LoadJobSettingsCommand.Execute(jobItem);
            var saved = Assert.IsType<RestoreJobSettingModel>(jobs.JobSettings);
            Assert.Equal("Restore Sales", saved.JobName);
            Assert.Equal("Local SQL", saved.JobCredentials.Name);
            // The caption shows the destination type, the folder and the relative path joined by a
            // slash.
            Assert.Equal($"Folder: {_fixture.Folder}/restore-src", saved.JobDestinationItemModel.Caption);
            var savedItem = Assert.IsType<RestoreObjectItemDbModel>(saved.JobInfo.RestoreItems.Single());
            Assert.Equal(("Sales", "Sales_copy", last.TimeStamp), (savedItem.ObjectName, savedItem.RenameTo, savedItem.RestoreObjectPoint.TimeStamp));

            var log = RunAndLoadLog(jobItem);
            Assert.Equal(JobRunStatus.Success, log.JobStatus.Value);
            // The log names the renamed database and ends with the picked point's time in the u
            // format, which ties the run to that restore point.
            Assert.Contains(log.LogItems, i => i.Message.StartsWith("Database \"Sales_copy\" restored from \"Sales")
                                              && i.Message.EndsWith($"(backup of {last.TimeStamp:u})."));
        }

        [Fact]
        public void SingleFileRestore_RenamedOnClone_Runs()
        {
            var file = Path.Combine(_fixture.Folder, "Stock_20240131_2300.bak");
            File.WriteAllText(file, "backup");
            var jobs = new JobItemsModel();
            var model = new RestoreJobSettingModel(jobs) { JobName = "Restore file" };
            model.SaveJobMetaInfoCommand.Execute(null);
            model.RestoreOperationType = RestoreOperationType.RestoreSingleBackup;
            // ObjectName comes from the service's CorrectBackupName applied to the bare file name,
            // and the assertion below expects Stock.
            model.JobInfo.RestoreSingleInfo.ObjectName = AppModel.Instance.AppController.ChannelHandler.RunF<string>(
                service => service.CorrectBackupName(Path.GetFileName(file)));
            model.JobInfo.RestoreSingleInfo.PathOfFile = file;

            // As in the database restore, renaming is done on a clone and copied back. No watcher
            // is set up here, so RetoreJobInfoSaveCommand is run explicitly.
            var clone = (RestoreSingleDataModel)model.JobInfo.RestoreSingleInfo.Clone();
            clone.IsUseRenaming = true;
            clone.RenameTo = "Stock_old";
            model.JobInfo.RestoreSingleInfo.IsUseRenaming = clone.IsUseRenaming;
            model.JobInfo.RestoreSingleInfo.RenameTo = clone.RenameTo;
            model.JobInfo.RetoreJobInfoSaveCommand.Execute(null);

            Assert.Equal("Stock", model.JobInfo.RestoreSingleInfo.ObjectName);
            var log = RunAndLoadLog(jobs.Jobs.Single(j => j.JobId == model.JobId));
            // The log line quotes the renamed database and the full file path.
            Assert.Contains(log.LogItems, i => i.Message == $"Database \"Stock_old\" restored from file \"{file}\".");
        }

        [Fact]
        public void SearchBackupCommand_NoDestination_ReportsError()
        {
            // The job is saved with a name only, so it has no destination when the search starts.
            var model = new RestoreJobSettingModel(new JobItemsModel()) { JobName = "Nowhere" };
            model.SaveJobMetaInfoCommand.Execute(null);

            model.JobInfo.RestoreSource.SearchBackupCommand.Execute(CancellationToken.None);
            BackupServiceFixture.WaitUntil(() => model.JobInfo.RestoreSource.StateOfLoadSource.Value != SearchBackupForRestoreStatus.Searching);

            Assert.Equal(SearchBackupForRestoreStatus.Error, model.JobInfo.RestoreSource.StateOfLoadSource.Value);
            // Interpolating the nullable JobId prints just its number when it has a value.
            Assert.Equal($"Job {model.JobId} has no destination to search.", model.JobInfo.RestoreSource.ErrorMessage);
        }

        [Fact]
        public void JobCommonSettings_SavedOnChangeThroughWatcher()
        {
            var settings = AppModel.Instance.JobCommonSettings;
            var watcher = new ModelWatcher(true) { Model = settings };
            // Each change saves the settings and resets IsModelStatusChanged, so the watcher's
            // changed flag is cleared after every save.
            watcher.PropertyChanged += (s, e) =>
            {
                var model = watcher.Model as JobCommonSettingsModel;
                model?.SaveJobCommonSettingsCommand.Execute(model);
                watcher.IsModelStatusChanged = false;
            };

            settings.TempFolder = _fixture.Folder;

            // Reading GetJobCommonInfo from the service shows the save reached it, not only the
            // local model.
            Assert.Equal(_fixture.Folder, _fixture.Channel.RunF(s => s.GetJobCommonInfo()).TempFolder);
        }

        /// <summary>
        /// Runs the job to its end, opens that run's log and shows its first page, the same
        /// sequence the log tests use. Callers check status and messages on the result.
        /// </summary>
        private JobLogDetailsModel RunAndLoadLog(JobItemModel job)
        {
            var backupId = _fixture.RunToEnd(job.JobId);
            var log = new JobLogDetailsModel(job.JobId, backupId);
            log.LoadJobDetailLogCommand.Execute(null);
            log.PaginationItems.LoadPagesCommand.Execute(null);
            log.PaginationItems.FirstPageCommand.Execute(null);
            return log;
        }
    }
}
