/*
 * State of one subscription feature: a state value, an error message, an upgrade link with its
 * text, and a default-active flag. LicenseInfo holds one for each of three features.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.License.SubscriptionFeature
{
	[DataContract]
	public class SubscriptionFeatureInfo
	{
		[DataMember]
		public SubscriptionFeatureState FeatureState
		{
			get; set;
		}

		[DataMember]
		public string ErrorMessage
		{
			get; set;
		}

		[DataMember]
		public string UpgradeUrl
		{
			get; set;
		}

		[DataMember]
		public string UpgradeText
		{
			get; set;
		}

		[DataMember]
		public bool IsActiveByDefault
		{
			get; set;
		}
	}
}
