/*
 * A data contract for one schedule entry: the backup type it runs, its repeat interval, its next
 * start time and an enabled flag.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ScheduleSettingInfo
	{
		[DataMember]
		public BackupType BackupType { get; set; }

		[DataMember]
		public TimeSpan Interval { get; set; }

		[DataMember]
		public DateTime NextStartAt { get; set; }

		[DataMember]
		public bool IsEnabled { get; set; }
	}
}
