using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ConnectionResponse
{
    /// <summary>
    /// PostgresqlConnectionResponseInfo
    /// </summary>
    [DataContract]
    public class PostgresqlConnectionResponseInfo : ConnectionResponseInfo
    {
        /// <summary>
        /// PgDumpVersion
        /// </summary>
        [DataMember]
        public Version PgDumpVersion { get; set; }
    }
}
