using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.DataContract.Destination;
using PRINORA.Channel.Contract.DataContract.Destination.Folder;
using PRINORA.Channel.Contract.Tools;
using DestinationTypeInfo = PRINORA.Channel.Contract.DataContract.Enum.DestinationType;

namespace Net.Tortevik.PRINORA.Context.Model.Destination
{
    /// <summary>
    /// Where in a destination a job keeps its backups.
    /// </summary>
    public class JobDestinationSettingsModel : BaseModel
    {
        private string _path;

        public JobDestinationSettingsModel(JobDestinationSettings info)
        {
            Info = info ?? new JobDestinationSettings();
            _path = Info.Path;
        }

        public string Path
        {
            get => _path;
            set => SetProperty(ref _path, value);
        }

        internal JobDestinationSettings Info { get; }

        public JobDestinationSettings ToInfo()
        {
            Info.Path = Path;
            return Info;
        }
    }

    /// <summary>
    /// The settings of one job's destination as the destination dialog edits them: loaded from the
    /// service (the saved ones, or the defaults for a new destination), saved with
    /// SaveDestinationSettingsCommand, which gives a new destination its id.
    /// </summary>
    public abstract class BaseJobDestinationInfoModel : BaseModel
    {
        private int? _destinationId;

        protected BaseJobDestinationInfoModel(BaseJobDestintionInfo info, DestinationType destinationType, int jobId)
        {
            DestinationType = destinationType;
            JobId = jobId;
            _destinationId = info.DestinationId;
            IsDefaultAdvancedSetting = info.IsDefaultAdvancedSetting;
            JobDestinationSettings = new JobDestinationSettingsModel(info.JobDestinationSettings);
            SaveDestinationSettingsCommand = new CommandModel(_ => Save());
        }

        public EnumValueModel<DestinationType> DestinationType { get; }

        public int JobId { get; }

        public int? DestinationId
        {
            get => _destinationId;
            private set => SetProperty(ref _destinationId, value);
        }

        public bool IsDefaultAdvancedSetting { get; set; }

        public JobDestinationSettingsModel JobDestinationSettings { get; }

        public CommandModel SaveDestinationSettingsCommand { get; }

        /// <summary>
        /// The name of the storage itself (a folder, a server), without the job's path in it.
        /// </summary>
        public abstract string GetConfigurationName();

        protected abstract BaseJobDestintionInfo CreateInfo();

        public BaseJobDestintionInfo ToInfo()
        {
            var info = CreateInfo();
            info.DestinationId = DestinationId;
            info.JobId = JobId;
            info.IsDefaultAdvancedSetting = IsDefaultAdvancedSetting;
            info.JobDestinationSettings = JobDestinationSettings.ToInfo();
            return info;
        }

        private void Save()
        {
            var type = (DestinationTypeInfo)DestinationType.Value;
            var info = ToInfo();
            var link = Channel.RunF(s => s.SaveDestinationSettings(type, info));
            DestinationId = link.Destination.Id;
        }

        /// <summary>
        /// The settings of the job's destination destinationId (its saved settings).
        /// </summary>
        public static BaseJobDestinationInfoModel CreateJobDestinationInfoModel(
            EnumValueModel<DestinationType> destinationType, int jobId, int? destinationId, BaseJobSettingsModel jobSettings) =>
            CreateJobDestinationInfoModel(destinationType, jobId, destinationId, null, null);

        /// <summary>
        /// The settings of a destination for the job: the saved ones of destinationId, or the
        /// defaults of the type (picked from the menu entry destinationTypeItem) for a new one.
        /// </summary>
        public static BaseJobDestinationInfoModel CreateJobDestinationInfoModel(
            EnumValueModel<DestinationType> destinationType, int jobId, int? destinationId, string tag,
            DestinationTypeItemModel destinationTypeItem)
        {
            var type = (DestinationTypeInfo)destinationType.Value;
            var info = destinationId.HasValue
                ? Channel.RunF(s => s.LoadDestinationSettings(jobId, destinationId.Value, type, tag))
                : Channel.RunF(s => s.LoadDefaultDestinationSettings(jobId, type, tag));

            switch (info)
            {
                case JobDestinationFolderInfo folder:
                    return new FolderJobDestinationInfoModel(folder, jobId);
                default:
                    throw new NotSupportedException($"Destination settings of type {destinationType.Name} are not supported.");
            }
        }
    }

    /// <summary>
    /// A local or network folder as destination.
    /// </summary>
    public class FolderJobDestinationInfoModel : BaseJobDestinationInfoModel
    {
        private string _folderPath;
        private string _login;
        private string _password;

        public FolderJobDestinationInfoModel(JobDestinationFolderInfo info, int jobId)
            : base(info, Destination.DestinationType.Folder, jobId)
        {
            _folderPath = info.FolderDestinationSettingsInfo?.Path;
            _login = info.FolderAccessInfo?.Login;
            _password = info.FolderAccessInfo?.Password;
        }

        public string FolderPath { get => _folderPath; set => SetProperty(ref _folderPath, value); }

        public string Login { get => _login; set => SetProperty(ref _login, value); }

        public string Password { get => _password; set => SetProperty(ref _password, value); }

        public override string GetConfigurationName() => FolderPath;

        protected override BaseJobDestintionInfo CreateInfo() =>
            new JobDestinationFolderInfo
            {
                FolderDestinationSettingsInfo = new FolderDestinationSettingsInfo { Path = FolderPath },
                FolderAccessInfo = new FolderAccessInfo { Login = Login, Password = Password }
            };
    }
}
