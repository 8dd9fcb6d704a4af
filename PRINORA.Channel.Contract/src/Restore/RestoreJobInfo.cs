/*
 * Restore job description: the items to restore, a single-item form, the operation type, common
 * options and decryption settings, added to the job base.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Compression;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreJobInfo : BaseJobInfo
	{
		[DataMember]
		public RestoreItemInfo[] RestoreItemInfos
		{
			get;
			set;
		}

		[DataMember]
		public RestoreJobSingleInfo RestoreJobSingleInfo
		{
			get;
			set;
		}

		[DataMember]
		public RestoreOperationType RestoreOpperationType
		{
			get;
			set;
		}

		[DataMember]
		public CommonJobOptionsInfo RestoreOption
		{
			get;
			set;
		}

		/// <summary>
		/// Obsolete with error set to true, so any code that reads or writes this property fails to
		/// compile. It is still a DataMember, so the serializer still handles it.
		/// </summary>
		[Obsolete( "Use DecryptionInfo property", true )]
		[DataMember]
		public EncryptionInfo EncryptionInfo
		{
			get;
			set;
		}

		[DataMember]
		public DecryptionInfo DecryptionInfo
		{
			get;
			set;
		}
	}
}
