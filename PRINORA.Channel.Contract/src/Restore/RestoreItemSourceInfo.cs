/*
 * Names one backed-up object, flags whether it comes from a folder backup and lists its restore
 * points.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreItemSourceInfo
	{
		[DataMember]
		public string ObectName
		{
			get;
			set;
		}

		[DataMember]
		public bool IsFolderBackup
		{
			get;
			set;
		}

		[DataMember]
		public RestorePointInfo[] RestorePointInfos { get; set; }
	}
}
