using System.Runtime.Serialization;
using Tortevik.SqlServerMeta;
using PRINORA.Channel.Contract.DataContract.ConnectionResponse;

namespace PRINORA.Channel.Contract.DataContract.Credentials
{
    /// <summary>
    /// Base credential contract; each subtype must be listed as a KnownType, or serializing it
    /// through this base type fails. Version is incremented on every change so stale copies can be
    /// spotted; a non-null ProcessId turns integrated security on.
    /// </summary>
    [DataContract]
    [KnownType(typeof(LocalSqlCredentialsInfo))]
    [KnownType(typeof(AzureSqlCredentialsInfo))]
    [KnownType(typeof(AmazonRdsSqlCredentialsInfo))]
    [KnownType(typeof(RemoteSqlCredentialsInfo))]
    [KnownType(typeof(LocalMySqlCredentialsInfo))]
    [KnownType(typeof(PhpMyAdminCredentialsInfo))]
    [KnownType(typeof(PostgreSqlCredentialsInfo))]
    public class CredentialsShortInfo
    {
        /// <summary>
        /// Id
        /// </summary>
        [DataMember]
        public long? Id { get; set; }

        /// <summary>
        /// Name
        /// </summary>
        [DataMember]
        public string Name { get; set; }

        /// <summary>
        /// ServerType
        /// </summary>
        [DataMember]
        public ServerType ServerType { get; set; }

        /// <summary>
        /// It demonstrates the version of the credential (just increment the value of this parameter when the object changes). It's used for preventing the using of the old version a data.
        /// </summary>
        [DataMember]
        public int Version { get; set; }

        /// <summary>
        /// This property is used for turning of IntegratedSecurity. If it is non-null integerated security will be on.
        /// </summary>
        [DataMember]
        public int? ProcessId { get; set; }
	}
}
