/*
 * One restore point: a time and a backup type stored as a raw byte, not as an enum.
 */
using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestorePointInfo
	{
		[DataMember]
		public DateTime DateTime
		{
			get;
			set;
		}

		[DataMember]
		public byte BackupType
		{
			get;
			set;
		}
	}
}
