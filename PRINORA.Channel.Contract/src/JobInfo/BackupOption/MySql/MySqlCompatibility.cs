using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.MySql
{
    /// <summary>
    /// SQL mode a MySQL dump is made compatible with.
    /// </summary>
    [DataContract]
    public enum MySqlCompatibility
    {
        [EnumMember]
        None = 0,

        [EnumMember]
        Ansi = 1,

        [EnumMember]
        Db2 = 2,

        [EnumMember]
        MaxDb = 3,

        [EnumMember]
        MsSql = 4,

        [EnumMember]
        Oracle = 5,

        [EnumMember]
        PostgreSql = 6,

        [EnumMember]
        Traditional = 7
    }
}
