using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql
{
    /// <summary>
    /// SSL mode of a PostgreSQL connection (the sslmode values of the client library).
    /// </summary>
    [DataContract]
    public enum SslMode
    {
        [EnumMember]
        Disable = 0,

        [EnumMember]
        Allow = 1,

        [EnumMember]
        Prefer = 2,

        [EnumMember]
        Require = 3,

        [EnumMember]
        VerifyCa = 4,

        [EnumMember]
        VerifyFull = 5
    }
}
