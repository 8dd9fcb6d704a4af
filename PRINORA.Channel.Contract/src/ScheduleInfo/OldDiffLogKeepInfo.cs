/*
 * A keep period held as separate month and day counts; both are zero when unset.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
	[DataContract]
	public class OldDiffLogKeepInfo
	{
		[DataMember]
		public int KeepMonths { get; set; }

		[DataMember]
		public int KeepDays { get; set; }
	}
}
