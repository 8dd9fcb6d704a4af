using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// Kind of one stored backup file; JobBackupInfo.BackupObjectType groups these into database and folder.
    /// </summary>
    [DataContract]
    public enum ObjectType
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        DatabaseFullBackup = 1,

        [EnumMember]
        DatabaseDifferentialBackup = 2,

        [EnumMember]
        DatabaseTransactionLogBackup = 3,

        [EnumMember]
        FolderFullBackup = 4
    }
}
