using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql
{
    /// <summary>
    /// How the password reaches the PostgreSQL client tools: an environment variable or a password file.
    /// </summary>
    [DataContract]
    public enum PostgresqlPasswordSetterType
    {
        [EnumMember]
        EnvironmentVariable = 0,

        [EnumMember]
        PasswordFile = 1
    }
}
