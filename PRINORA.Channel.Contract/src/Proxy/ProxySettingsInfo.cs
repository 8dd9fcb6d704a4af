/*
 * Bundles web, FTP and SFTP proxy settings, which form a chain of subclasses (SFTP derives from
 * FTP, FTP from web), with one optional flag.
 */
using System.Runtime.Serialization;

// ReSharper disable once CheckNamespace
namespace PRINORA.Channel.Contract.DataContract.Proxy
{
	[DataContract]
	public class ProxySettingsInfo
	{
		[DataMember]
		public WebProxySettingsInfo WebProxySettingsInfo
		{
			get;
			set;
		}

		[DataMember]
		public FtpProxySettingsInfo FtpProxySettingsInfo
		{
			get;
			set;
		}

		[DataMember]
		public SftpProxySettingsInfo SftpProxySettingsInfo
		{
			get;
			set;
		}

		/// <summary>
		/// Nullable, so an absent value stays distinct from an explicit false.
		/// </summary>
		[DataMember]
		public bool? Expect100Continue
		{
			get;
			set;
		}
	}
}
