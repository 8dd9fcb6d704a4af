using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PhpMyAdmin
{
    /// <summary>
    /// Statement used to write the data rows of a dump.
    /// </summary>
    [DataContract]
    public enum PhpMyAdminSqlType
    {
        [EnumMember]
        Insert = 0,

        [EnumMember]
        Update = 1,

        [EnumMember]
        Replace = 2
    }
}
