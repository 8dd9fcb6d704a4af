/*
 * An agent name plus the database pairs to restore, each mapping a source to a destination.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.RestoreOnAnotherComputer
{
	[DataContract]
	public class RestoreOnAnother
	{
		[DataMember]
		public string AgentName { get; set; }

		[DataMember]
		public RestoreOnAnotherItemDb[] ItemsDb { get; set; }
	}
}
