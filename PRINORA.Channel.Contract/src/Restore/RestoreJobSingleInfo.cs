/*
 * Restores a single object from a file path, with a renaming flag and the new name to use.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreJobSingleInfo
	{
		[DataMember]
		public string ObjectName
		{
			get;
			set;
		}

		[DataMember]
		public string PathToFile
		{
			get;
			set;
		}

		[DataMember]
		public bool IsUseRenaming
		{
			get;
			set;
		}

		[DataMember]
		public string RenameTo
		{
			get;
			set;
		}
	}
}
