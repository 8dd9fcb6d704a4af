/*
 * Carries a license's type, key, version cap, dates, machine identity, endpoint URLs and three
 * per-feature subscription states. ToString builds a one-line summary from some of these members.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.License.SubscriptionFeature;

namespace PRINORA.Channel.Contract.DataContract.License
{
	[DataContract]
	public class LicenseInfo
	{
		[DataMember]
		public LicenseType LicenseType
		{
			get;
			set;
		}

		[DataMember]
		public string LicenseShortKey
		{
			get;
			set;
		}

		[DataMember]
		// ReSharper disable once InconsistentNaming
		public VersionInfo MaxAllowedVersion
		{
			get;
			set;
		}

		[DataMember]
		public string BadRequestMessage
		{
			get;
			set;
		}

		[DataMember]
		public bool Alert
		{
			get;
			set;
		}

		/// <summary>
		/// Nullable, so a missing trial date stays distinct from DateTime.MinValue.
		/// </summary>
		[DataMember]
		public DateTime? StopTrialDate
		{
			get;
			set;
		}

		/// <summary>
		/// Not nullable: if unset, it serializes as DateTime.MinValue.
		/// </summary>
		[DataMember]
		public DateTime StopSubscriptionDate
		{
			get;
			set;
		}

		[DataMember]
		public string ApplicationKey
		{
			get;
			set;
		}

		[DataMember]
		public string ComputerName
		{
			get;
			set;
		}

		[DataMember]
		public LicenseEndpointInfo LicenseEndpoint
		{
			get;
			set;
		}

		[DataMember]
		public SubscriptionFeatureInfo EmailNotificationFeature
		{
			get;
			set;
		}

		[DataMember]
		public SubscriptionFeatureInfo DownAlertFeature
		{
			get;
			set;
		}

		[DataMember]
		public SubscriptionFeatureInfo WebLogFeatureInfo
		{
			get;
			set;
		}

		/// <summary>
		/// The summary covers only type, short key, version, bad-request message and trial date;
		/// the application key, computer name, subscription date and features are omitted. A null
		/// member prints as empty text, as in StopTrialDate: with nothing after it, and the message
		/// is wrapped in double quotes.
		/// </summary>
		public override string ToString( )
		{
			return $"{nameof( LicenseType )}: {LicenseType}; {nameof( LicenseShortKey )}: {LicenseShortKey};" +
				$@" {nameof( MaxAllowedVersion )}: {MaxAllowedVersion}; {nameof( BadRequestMessage )}: ""{BadRequestMessage}"";" +
				$@" {nameof( StopTrialDate )}: {StopTrialDate}";
		}
	}
}
