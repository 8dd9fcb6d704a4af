/*
 * One backup kind's schedule entry. ScheduleInfo holds one each for full, differential and log
 * backups, each with its own interval and optional next start.
 */
using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
	[DataContract]
	public class BackupInfo
	{
		[DataMember]
		public bool Enabled { get; set; }

		[DataMember]
		public ScheduleType ScheduleType { get; set; }

		[DataMember]
		public int Interval { get; set; }

		[DataMember]
		public DateTime? NextStart { get; set; }
	}
}
