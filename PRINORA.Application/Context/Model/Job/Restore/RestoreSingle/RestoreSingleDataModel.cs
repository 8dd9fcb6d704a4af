/*
 * Holds the file path, object name and renaming choice of a single-file restore as editable
 * properties that raise change notifications through SetProperty. The constructor and ToInfo map
 * the same four fields in both directions. Clone relies on that round trip to make a separate copy
 * with equal values.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract.Restore;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreSingle
{
    /// <summary>
    /// The backup file a single-file restore job restores, and the name it restores it under.
    /// Cloneable, so the advanced settings dialog edits a copy.
    /// </summary>
    public class RestoreSingleDataModel : BaseModel, IObjectRestoreWithRenaming, ICloneable
    {
        private string _objectName;
        private string _pathOfFile;
        private bool _isUseRenaming;
        private string _renameTo;

        /// <summary>
        /// A null info gives null strings and renaming turned off.
        /// </summary>
        public RestoreSingleDataModel(RestoreJobSingleInfo info)
        {
            _objectName = info?.ObjectName;
            _pathOfFile = info?.PathToFile;
            _isUseRenaming = info?.IsUseRenaming ?? false;
            _renameTo = info?.RenameTo;
        }

        public string ObjectName { get => _objectName; set => SetProperty(ref _objectName, value); }

        public string PathOfFile { get => _pathOfFile; set => SetProperty(ref _pathOfFile, value); }

        public bool IsUseRenaming { get => _isUseRenaming; set => SetProperty(ref _isUseRenaming, value); }

        public string RenameTo { get => _renameTo; set => SetProperty(ref _renameTo, value); }

        public RestoreJobSingleInfo ToInfo() =>
            new RestoreJobSingleInfo
            {
                ObjectName = ObjectName,
                PathToFile = PathOfFile,
                IsUseRenaming = IsUseRenaming,
                RenameTo = RenameTo
            };

        /// <summary>
        /// The copy has its own fields, so setting a property on it never changes this instance.
        /// </summary>
        public object Clone() => new RestoreSingleDataModel(ToInfo());
    }
}
