/*
 * Holds the settings shared by all jobs, the temp folder and whether 7-Zip is installed. They are
 * read from the service's info, defaulting to null and false when none is given, and sent back
 * through SaveJobCommonSettingsCommand.
 */
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Common
{
    /// <summary>
    /// Settings shared by all jobs.
    /// </summary>
    public class JobCommonSettingsModel : BaseModel
    {
        private string _tempFolder;
        private bool _isInstalled7Zip;

        public JobCommonSettingsModel(JobCommonSettingsInfo info)
        {
            _tempFolder = info?.TempFolder;
            _isInstalled7Zip = info?.IsInstalled7Zip ?? false;
            // A parameter that isn't a JobCommonSettingsModel, including null, falls back to this
            // instance.
            SaveJobCommonSettingsCommand = new CommandModel(p => Save(p as JobCommonSettingsModel ?? this));
        }

        public string TempFolder
        {
            get => _tempFolder;
            set => SetProperty(ref _tempFolder, value);
        }

        public bool IsInstalled7Zip
        {
            get => _isInstalled7Zip;
            set => SetProperty(ref _isInstalled7Zip, value);
        }

        /// <summary>
        /// Saves the settings given as parameter (these when none is given).
        /// </summary>
        public CommandModel SaveJobCommonSettingsCommand { get; }

        private static void Save(JobCommonSettingsModel model)
        {
            // Only these two properties are copied into a fresh info, with the values they hold
            // when the command runs.
            var info = new JobCommonSettingsInfo { TempFolder = model.TempFolder, IsInstalled7Zip = model.IsInstalled7Zip };
            // The save goes through Channel.RunF, and its result is not used.
            Channel.RunF(s => s.SaveJobCommonInfo(info));
        }
    }
}
