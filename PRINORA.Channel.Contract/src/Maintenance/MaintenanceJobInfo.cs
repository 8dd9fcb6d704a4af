/*
 * Maintenance job description: scripts and a common options block, added to the credentials and
 * e-mail settings inherited from the job base.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Scripts;

namespace PRINORA.Channel.Contract.DataContract.Maintenance
{
	public class MaintenanceJobInfo : BaseJobInfo
	{
		[DataMember]
		public ScriptsInfo ScriptsInfo { get; set; }

		[DataMember]
		public CommonJobOptionsInfo MaintenanceOption { get; set; }
	}
}
