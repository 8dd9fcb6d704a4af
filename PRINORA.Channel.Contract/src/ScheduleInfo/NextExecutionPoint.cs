/*
 * Pairs a next execution time with a backup type. Here the type is an enum, unlike the raw byte in
 * RestorePointInfo.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
	[DataContract]
	public class NextExecutionPoint
	{
		[DataMember]
		public DateTime NextExecution { get; set; }

		[DataMember]
		public BackupType BackupType { get; set; }
	}
}
