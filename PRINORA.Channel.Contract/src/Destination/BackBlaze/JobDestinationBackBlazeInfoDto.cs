/*
 * Pairs BackBlaze account credentials with bucket settings for one job destination; the
 * configuration is named after the bucket.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.BackBlaze
{
	/// <summary>
	/// JobDestinationBackBlazeInfoDto
	/// </summary>
	[DataContract]
	public class JobDestinationBackBlazeInfoDto : BaseJobDestintionInfo
	{
		/// <summary>
		/// BackBlazeAccessInfo
		/// </summary>
		[DataMember]
		public BackBlazeAccessInfoDto BackBlazeAccessInfo { get; set; }

		/// <summary>
		/// BackBlazeSettingsInfo
		/// </summary>
		[DataMember]
		public BackBlazeSettingsInfoDto BackBlazeSettingsInfo { get; set; }

		/// <summary>
		/// Requires BackBlazeSettingsInfo to be set; a null value throws NullReferenceException
		/// here.
		/// </summary>
		public override string ConfigurationName => BackBlazeSettingsInfo.BucketName;
	}
}
