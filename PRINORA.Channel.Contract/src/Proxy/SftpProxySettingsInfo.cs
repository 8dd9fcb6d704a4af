/*
 * Extends the FTP proxy settings, and through them the web settings, with a port range type, a
 * local port and minimum and maximum ports.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Proxy
{
	[DataContract]
	// ReSharper disable once InconsistentNaming
	public class SftpProxySettingsInfo : FtpProxySettingsInfo
	{
		[DataMember]
		public PortRangeType PortRangeType
		{
			get;
			set;
		}

		[DataMember]
		public int LocalPort
		{
			get;
			set;
		}

		[DataMember]
		public int MinPort
		{
			get;
			set;
		}

		[DataMember]
		public int MaxPort
		{
			get;
			set;
		}
	}
}
