/*
 * Carries only an address string, with no credentials, port or proxy type.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Proxy
{
	[DataContract]
	public class ShortFtpSettingsInfo
	{
		[DataMember]
		// ReSharper disable once InconsistentNaming
		public string Address
		{
			get;
			set;
		}
	}
}
