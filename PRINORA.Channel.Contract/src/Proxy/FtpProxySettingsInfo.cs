/*
 * Adds an FTP proxy type and a port to the web proxy settings, inheriting address, credentials and
 * the enabled and bypass flags.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Proxy
{
	[DataContract]
	// ReSharper disable once InconsistentNaming
	public class FtpProxySettingsInfo : WebProxySettingsInfo
	{
		[DataMember]
		public FtpProxyType FtpProxyType
		{
			get;
			set;
		}

		[DataMember]
		public int Port
		{
			get;
			set;
		}
	}
}
