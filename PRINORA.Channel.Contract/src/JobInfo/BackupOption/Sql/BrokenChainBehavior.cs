using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql
{
    /// <summary>
    /// What a differential or log backup does when the backup chain is broken.
    /// </summary>
    [DataContract]
    public enum BrokenChainBehavior
    {
        [EnumMember]
        RunFullBackup = 0,

        [EnumMember]
        Fail = 1
    }
}
