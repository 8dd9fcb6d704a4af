/*
 * Serializable settings for one script: its text, the backup types it is tied to, a script type, a
 * stop-on-failure flag and a timeout.
 */
using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Scripts
{
	[DataContract]
	public class ScriptInfo
	{
		[DataMember]
		public string Text
		{
			get;
			set;
		}

		[DataMember]
		public bool StopOnFailed
		{
			get;
			set;
		}

		[DataMember]
		public BackupType[] BackupTypes
		{
			get;
			set;
		}

		[DataMember]
		public ScriptType ScriptType
		{
			get;
			set;
		}

		/// <summary>
		/// The data contract serializer writes a TimeSpan as an XML duration, so 30 seconds becomes
		/// PT30S.
		/// </summary>
		[DataMember]
		public TimeSpan Timeout
		{
			get;
			set;
		}
	}
}
