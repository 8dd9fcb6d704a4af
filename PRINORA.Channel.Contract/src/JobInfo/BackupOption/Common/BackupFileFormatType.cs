using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common
{
    /// <summary>
    /// Form of the backup file sent to the destinations: an archive made by the compressor, or the database tool's own file.
    /// </summary>
    [DataContract]
    public enum BackupFileFormatType
    {
        [EnumMember]
        Archive = 0,

        [EnumMember]
        Native = 1
    }
}
