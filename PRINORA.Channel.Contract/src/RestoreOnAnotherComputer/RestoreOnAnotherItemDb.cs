/*
 * One database pair: a source database name and the destination name to restore it under.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.RestoreOnAnotherComputer
{
	[DataContract]
	public class RestoreOnAnotherItemDb
	{
		[DataMember]
		public string SourceDb { get; set; }

		[DataMember]
		public string DestinationDb { get; set; }
	}
}
