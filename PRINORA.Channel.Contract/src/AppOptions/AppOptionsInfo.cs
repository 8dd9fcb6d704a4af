/*
 * Carries application-wide option switches and the choice of SSH tunnel implementation as one data
 * contract, so they can be serialized and passed between the channel's ends as a single object.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.AppOptions.SshOption;

namespace PRINORA.Channel.Contract.DataContract.AppOptions
{
    /// <summary>
    /// AppOptionsInfo
    /// </summary>
    [DataContract]
    public class AppOptionsInfo
    {
		/// <summary>
		/// IsAutoUpdateEnabled
		/// </summary>
		[DataMember]
		public bool IsAutoUpdateEnabled { get; set; }
		
		/// <summary>
		/// IsSendErrorReportEnabled
		/// </summary>
		[DataMember]
		public bool IsSendErrorReportEnabled { get; set; }

		[DataMember]
		public bool IsUploadStatistic { get; set; }

		/// <summary>
		/// Defaults to Rebex, the zero member, when not set.
		/// </summary>
		[DataMember]
		public SshTunnelType SshTunnelType { get; set; }
		
		[DataMember]
		public bool IsTraceUploadSpeed { get; set; }
	}
}
