/*
 * A job schedule: a master enabled flag, a start time, separate full, differential and log
 * entries, allowed weekdays and a daily time window with its own flag.
 */
using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
	[DataContract]
	public class ScheduleInfo
	{
		[DataMember]
		public bool Enabled { get; set; }

		[DataMember]
		public DateTime StartAt { get; set; }

		[DataMember]
		public BackupInfo FullBackup { get; set; }

		[DataMember]
		public BackupInfo DiffBackup { get; set; }

		[DataMember]
		public BackupInfo LogTranBackup { get; set; }

		[DataMember]
		public BusinessDays BusinessDays { get; set; }

		/// <summary>
		/// Both window bounds are full non-nullable DateTime values; when unset they serialize as
		/// DateTime.MinValue.
		/// </summary>
		[DataMember]
		public DateTime DailyBusinessTimeStart { get; set; }

		[DataMember]
		public DateTime DailyBusinessTimeEnd { get; set; }

		[DataMember]
		public bool AllowedDailyBusinessTime { get; set; }
	}
}
