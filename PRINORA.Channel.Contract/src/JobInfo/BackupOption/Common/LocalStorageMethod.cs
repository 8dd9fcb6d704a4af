using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common
{
    /// <summary>
    /// Where a backup is kept locally before it goes to the destinations.
    /// </summary>
    [DataContract]
    public enum LocalStorageMethod
    {
        [EnumMember]
        TempFolder = 0,

        [EnumMember]
        BackupFolder = 1
    }
}
