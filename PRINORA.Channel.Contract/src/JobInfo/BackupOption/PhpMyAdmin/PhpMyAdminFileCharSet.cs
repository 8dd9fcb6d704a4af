using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PhpMyAdmin
{
    /// <summary>
    /// Character set of an exported dump file.
    /// </summary>
    [DataContract]
    public enum PhpMyAdminFileCharSet
    {
        [EnumMember]
        Utf8 = 0,

        [EnumMember]
        Utf16 = 1,

        [EnumMember]
        Iso88591 = 2,

        [EnumMember]
        Windows1251 = 3,

        [EnumMember]
        Windows1252 = 4
    }
}
