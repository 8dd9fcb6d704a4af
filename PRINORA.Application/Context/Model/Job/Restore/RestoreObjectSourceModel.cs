using System;
using System.Collections.Generic;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract.Restore;

namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore
{
    /// <summary>
    /// One backup point of an object found on the destination. IsLast marks the newest point of
    /// its object.
    /// </summary>
    public class RestorePointModel : BaseModel
    {
        public RestorePointModel(DateTime timeStamp, byte backupType, bool isLast)
        {
            TimeStamp = timeStamp;
            BackupType = backupType;
            IsLast = isLast;
        }

        public DateTime TimeStamp { get; }

        public byte BackupType { get; }

        public bool IsLast { get; }
    }

    /// <summary>
    /// An object (a database or folder) found on the destination, with its backup points, newest
    /// first.
    /// </summary>
    public class RestoreObjectSourceModel : BaseModel
    {
        public RestoreObjectSourceModel(RestoreItemSourceInfo info)
        {
            ObjectName = info.ObectName;
            IsFolderBackup = info.IsFolderBackup;
            var points = info.RestorePointInfos ?? new RestorePointInfo[0];
            var last = points.Length == 0 ? (DateTime?)null : points.Max(p => p.DateTime);
            RestorePoints = points
                .OrderByDescending(p => p.DateTime)
                .Select(p => new RestorePointModel(p.DateTime, p.BackupType, p.DateTime == last))
                .ToList();
        }

        public string ObjectName { get; }

        public bool IsFolderBackup { get; }

        public IReadOnlyList<RestorePointModel> RestorePoints { get; }
    }
}
