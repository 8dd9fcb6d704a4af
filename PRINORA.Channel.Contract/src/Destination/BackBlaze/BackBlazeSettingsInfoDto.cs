using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.BackBlaze
{
	/// <summary>
	/// BackBlazeSettingsInfoDto
	/// </summary>
	[DataContract]
	public class BackBlazeSettingsInfoDto
	{
		/// <summary>
		/// BucketName
		/// </summary>
		[DataMember]
		public string BucketName { get; set; }
	}
}
