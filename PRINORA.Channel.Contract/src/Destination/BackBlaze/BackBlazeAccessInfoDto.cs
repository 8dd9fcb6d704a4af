using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.BackBlaze
{
	/// <summary>
	/// BackBlazeAccessInfoDto
	/// </summary>
	[DataContract]
	public class BackBlazeAccessInfoDto
	{
		/// <summary>
		/// AccountId
		/// </summary>
		[DataMember]
		public string AccountId { get; set; }

		/// <summary>
		/// ApplicationKey
		/// </summary>
		[DataMember]
		public string ApplicationKey { get; set; }
	}
}
