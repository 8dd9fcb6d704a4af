/*
 * Folder restore request with the same fields as the database request, except that it carries a
 * destination folder path.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreFolderInfo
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
		public string DestinationFolderPath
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
