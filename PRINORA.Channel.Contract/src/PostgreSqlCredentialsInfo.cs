/*
 * A credentials data contract for a PostgreSQL server: server name, port, user name, password, SSL
 * mode, the path to the bin folder, and how the password is supplied.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class PostgreSqlCredentialsInfo : CredentialsShortInfo
    {

        [DataMember]
        public string ServerName { get; set; }

        /// <summary>
        /// The ushort type limits the port to the range 0 to 65535.
        /// </summary>
        [DataMember]
        public ushort Port { get; set; }

        [DataMember]
        public string UserName { get; set; }

        [DataMember]
        public string Password { get; set; }

        [DataMember]
        public SslMode SslMode { get; set; }

        [DataMember]
        public string PathToBinFolder { get; set; }

        [DataMember]
        public PostgresqlPasswordSetterType PasswordSetterType { get; set; }
    }
}
