/*
 * Seven independent weekday flags selecting days for a schedule. ScheduleInfo pairs them with a
 * daily business time window.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
	[DataContract]
	public class BusinessDays
	{
		[DataMember]
		public bool Monday { get; set; }

		[DataMember]
		public bool Tuesday { get; set; }

		[DataMember]
		public bool Wednesday { get; set; }

		[DataMember]
		public bool Thursday { get; set; }

		[DataMember]
		public bool Friday { get; set; }

		[DataMember]
		public bool Saturday { get; set; }

		[DataMember]
		public bool Sunday { get; set; }
	}
}
