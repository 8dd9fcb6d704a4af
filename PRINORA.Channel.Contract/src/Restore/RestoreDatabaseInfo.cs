/*
 * Database restore request: a process id, a backup object id, a destination database name and a
 * password.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreDatabaseInfo
	{
		[DataMember]
		public int ProcessId
		{
			get;
			set;
		}

		[DataMember]
		public long BackupObjectId
		{
			get;
			set;
		}

		[DataMember]
		public string DestinationDatabaseName
		{
			get;
			set;
		}

		[DataMember]
		public string Password
		{
			get;
			set;
		}
	}
}
