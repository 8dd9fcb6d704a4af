/*
 * One item to restore: an object name, an optional new name and a nullable time stamp that may be
 * left unset.
 */
using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreItemInfo
	{
		[DataMember]
		public DateTime? TimeStamp
		{
			get;
			set;
		}

		[DataMember]
		public string RestoreObjectName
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
