/*
 * A data contract for one backed-up object in a job run: its id, sizes, destination, kind, names,
 * success flag and backup time. The kind travels as ObjectType. BackupObjectType has no DataMember
 * attribute, so it is never serialized; it is recomputed from ObjectType on whichever side reads
 * it.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobBackupInfo
    {
        [DataMember]
        public long ObjectId { get; set; }

        /// <summary>
        /// Archive size
        /// </summary>
        [DataMember]
        public long ArchiveSize { get; set; }

        /// <summary>
        ///     Размер файла
        ///     0 - по умолчанию
        /// </summary>
        [DataMember]
        public long Size { get; set; }

        [DataMember]
        public DestinationPlacePointInfo DestinationPlacePoint { get; set; }

        [DataMember]
        public ObjectType ObjectType { get; set; }

        /// <summary>
        /// This maps the detailed ObjectType to a coarse category. The three database backup kinds
        /// give Database, FolderFullBackup gives Folder, and Unknown or any other value gives
        /// Unknown. For example, DatabaseTransactionLogBackup yields Database.
        /// </summary>
        public BackupObjectType BackupObjectType
        {
            get
            {
                switch (ObjectType)
                {
                    case ObjectType.Unknown:
                        return BackupObjectType.Unknown;
                    case ObjectType.DatabaseFullBackup:
                    case ObjectType.DatabaseDifferentialBackup:
                    case ObjectType.DatabaseTransactionLogBackup:
                        return BackupObjectType.Database;
                    case ObjectType.FolderFullBackup:
                        return BackupObjectType.Folder;
                    default:
                        return BackupObjectType.Unknown;
                }
            }
        }

        [DataMember]
        public string ObjectName { get; set; }

        [DataMember]
        public string FullObjectName { get; set; }

        [DataMember]
        public bool IsSuccess { get; set; }

        [DataMember]
        public DateTime BackupAt { get; set; }

        [DataMember]
        public string StringSize { get; set; }
    }
}
