using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Credentials
{
    /// <summary>
    /// LocalMySqlCredentialsInfo
    /// </summary>
    [DataContract]
    public class LocalMySqlCredentialsInfo : CredentialsShortInfo
    {
        /// <summary>
        /// HostName
        /// </summary>
        [DataMember]
        public string HostName { get; set; }

        /// <summary>
        /// MySqlPort
        /// </summary>
        [DataMember]
        public ushort MySqlPort { get; set; }

        /// <summary>
        /// UserName
        /// </summary>
        [DataMember]
        public string UserName { get; set; }

        /// <summary>
        /// Password
        /// </summary>
        [DataMember]
        public string Password { get; set; }

        /// <summary>
        /// UseSsh
        /// </summary>
        [DataMember]
        public bool UseSsh { get; set; }

        /// <summary>
        /// SshHostName
        /// </summary>
        [DataMember]
        public string SshHostName { get; set; }

        /// <summary>
        /// SshPort
        /// </summary>
        [DataMember]
        public ushort SshPort { get; set; }

        /// <summary>
        /// SshUserName
        /// </summary>
        [DataMember]
        public string SshUserName { get; set; }

        /// <summary>
        /// SshPassword
        /// </summary>
        [DataMember]
        public string SshPassword { get; set; }

        /// <summary>
        /// SshMappedPort
        /// </summary>
        [DataMember]
        public ushort SshMappedPort { get; set; }

        /// <summary>
        /// Timeout
        /// </summary>
        [DataMember]
        public int Timeout { get; set; }

        /// <summary>
        /// Path to bin folder in which there are, e.g. mysqldump utility (Only for Windows)
        /// </summary>
        [DataMember]
        public string PathToBinFolder { get; set; }
    }
}
