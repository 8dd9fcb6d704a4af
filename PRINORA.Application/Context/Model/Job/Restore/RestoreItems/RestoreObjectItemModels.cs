using System;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Watcher;
using PRINORA.Channel.Contract.DataContract.Restore;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreItems
{
    /// <summary>
    /// One item a restore job restores, under its own name or renamed. Cloneable, so the advanced
    /// settings dialog edits a copy.
    /// </summary>
    public abstract class RestoreObjectItemBaseModel : BaseModel, IObjectRestoreWithRenaming, ICloneable
    {
        private bool _isUseRenaming;
        private string _renameTo;

        public bool IsUseRenaming { get => _isUseRenaming; set => SetProperty(ref _isUseRenaming, value); }

        public string RenameTo { get => _renameTo; set => SetProperty(ref _renameTo, value); }

        public abstract RestoreItemInfo ToInfo();

        public abstract object Clone();
    }

    /// <summary>
    /// A database to restore: which object found on the job's destination (ObjectName) and which
    /// of its backup points.
    /// </summary>
    public class RestoreObjectItemDbModel : RestoreObjectItemBaseModel
    {
        private string _objectName;
        private RestorePointModel _restoreObjectPoint;

        public RestoreObjectItemDbModel(RestoreJobInfoModel jobInfo)
        {
            RestoreItemsModel = jobInfo;
        }

        public RestoreObjectItemDbModel(RestoreJobInfoModel jobInfo, RestoreItemInfo info)
            : this(jobInfo)
        {
            _objectName = info.RestoreObjectName;
            if (info.TimeStamp.HasValue)
                _restoreObjectPoint = new RestorePointModel(info.TimeStamp.Value, 0, false);
            IsUseRenaming = !string.IsNullOrEmpty(info.RenameTo);
            RenameTo = info.RenameTo;
        }

        /// <summary>
        /// The job info the item belongs to, through which it reaches the objects found.
        /// </summary>
        [NotWatched]
        public RestoreJobInfoModel RestoreItemsModel { get; }

        public string ObjectName
        {
            get => _objectName;
            set
            {
                if (SetProperty(ref _objectName, value))
                    OnPropertyChanged(nameof(RestoreObject));
            }
        }

        /// <summary>
        /// The found object named ObjectName (null before a search found it); setting it picks
        /// its name.
        /// </summary>
        [NotWatched]
        public RestoreObjectSourceModel RestoreObject
        {
            get => RestoreItemsModel.RestoreSource.RestoreObjects.FirstOrDefault(x => x.ObjectName == ObjectName);
            set => ObjectName = value?.ObjectName;
        }

        public RestorePointModel RestoreObjectPoint
        {
            get => _restoreObjectPoint;
            set => SetProperty(ref _restoreObjectPoint, value);
        }

        public override RestoreItemInfo ToInfo() =>
            new RestoreItemInfo
            {
                RestoreObjectName = ObjectName,
                TimeStamp = RestoreObjectPoint?.TimeStamp,
                RenameTo = IsUseRenaming ? RenameTo : null
            };

        public override object Clone() =>
            new RestoreObjectItemDbModel(RestoreItemsModel)
            {
                _objectName = ObjectName,
                _restoreObjectPoint = RestoreObjectPoint,
                IsUseRenaming = IsUseRenaming,
                RenameTo = RenameTo
            };
    }
}
