/*
 * Adds a short destination link and a restore job to the shared job settings base.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreJobSettingsInfo : BaseJobSettingsInfo
	{
		[DataMember]
		public JobLinkDestinationShortInfo JobLinkDestinationShortInfo
		{
			get;
			set;
		}

		[DataMember]
		public RestoreJobInfo RestoreJobInfo
		{
			get;
			set;
		}
	}
}
