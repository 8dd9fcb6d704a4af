/*
 * Describes a backup job. It adds database and folder sources, compression, scripts and two option
 * blocks to the credentials and e-mail settings from the job base.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Compression;
using PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup;
using PRINORA.Channel.Contract.DataContract.JobInfo.FolderBackup;
using PRINORA.Channel.Contract.DataContract.JobInfo.Scripts;

namespace PRINORA.Channel.Contract.DataContract.JobInfo
{
	[DataContract]
	public class JobInfo : BaseJobInfo
	{
		[DataMember]
		public DataBackupInfo DataBackupInfo
		{
			get;
			set;
		}

		[DataMember]
		public FolderBackupInfo FolderBackupInfo
		{
			get;
			set;
		}

		[DataMember]
		public CompressionInfo CompressionInfo
		{
			get;
			set;
		}

		[DataMember]
		public ScriptsInfo ScriptsInfo
		{
			get;
			set;
		}

		/// <summary>
		/// Typed as the base option class, so the data contract serializer accepts a derived
		/// instance here only if that type is registered as a known type.
		/// </summary>
		[DataMember]
		public BaseBackupOptionInfo BackupOptionsInfo
		{
			get;
			set;
		}

		[DataMember]
		public CommonBackupOptionsInfo CommonBackupOptionsInfo
		{
			get;
			set;
		}
	}
}
