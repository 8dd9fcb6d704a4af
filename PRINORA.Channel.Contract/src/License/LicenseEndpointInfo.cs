/*
 * Four license-related URL strings. No DataMember sets a Name, so renaming a property also renames
 * its serialized element.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.License
{
	[DataContract]
	public class LicenseEndpointInfo
	{
		[DataMember]
		public string PurchaseLicenseUrl { get; set; }

		[DataMember]
		public string RenewSubscriptionUrl { get; set; }

		[DataMember]
		public string SuppurtUrl { get; set; }

		[DataMember]
		public string DownloadMaxAllowedVersionUrl { get; set; }
	}
}
