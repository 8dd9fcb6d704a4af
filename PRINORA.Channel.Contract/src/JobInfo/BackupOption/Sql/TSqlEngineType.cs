using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql
{
    /// <summary>
    /// Engine a generated T-SQL script targets.
    /// </summary>
    [DataContract]
    public enum TSqlEngineType
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Standalone = 1,

        [EnumMember]
        SqlAzureDatabase = 2
    }
}
