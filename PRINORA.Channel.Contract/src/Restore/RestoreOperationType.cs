using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
    /// <summary>
    /// What a restore job does: search the destination for backups, or restore one given backup file.
    /// </summary>
    [DataContract]
    public enum RestoreOperationType
    {
        [EnumMember]
        SearchBackups = 0,

        [EnumMember]
        RestoreSingleBackup = 1
    }
}
