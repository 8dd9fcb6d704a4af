using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Credentials;

namespace PRINORA.Channel.Contract.DataContract.ConnectionResponse
{
    /// <summary>
    /// ConnectionResponseInfo
    /// </summary>
    [DataContract]
    [KnownType(typeof(SqlConnectionResponseInfo))]
    [KnownType(typeof(PostgresqlConnectionResponseInfo))]
    public class ConnectionResponseInfo
    {        
        /// <summary>
        /// CredentialsId
        /// </summary>
        [DataMember]
        public int CredentialsId { get; set; }

        /// <summary>
        /// JobId
        /// </summary>
        [DataMember]
        public long JobId { get; set; }
    }
}
