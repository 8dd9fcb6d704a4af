using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql;

namespace PRINORA.Channel.Contract.DataContract.ConnectionResponse
{
    /// <summary>
	/// SqlConnectionResponseInfo
	/// </summary>
	[DataContract]
    public class SqlConnectionResponseInfo : ConnectionResponseInfo
    {
        /// <summary>
        /// CompressionDefaultType
        /// </summary>
        [DataMember]
        public(MsSqlNativeCompressionInfo compression, bool wasDefined) CompressionDefaultType { get; set; }

        /// <summary>
        /// SqlServerVersion
        /// </summary>
        [DataMember]
        public SqlServerVersion SqlServerVersion { get; set; }
    }
}
