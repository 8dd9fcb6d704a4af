/*
 * Adds a schedule, a job status and the maintenance job itself to the shared job settings base.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.ScheduleInfo;

namespace PRINORA.Channel.Contract.DataContract.Maintenance
{
	public class MaintenanceJobSettingsInfo : BaseJobSettingsInfo
	{
		/// <summary>
		/// Fully qualified because the namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
		/// is in scope, so the bare name would bind to that namespace instead of the class.
		/// </summary>
		[DataMember]
		public PRINORA.Channel.Contract.DataContract.ScheduleInfo.ScheduleInfo ScheduleInfo { get; set; }

		[DataMember]
		public JobStatus JobStatus { get; set; }

		[DataMember]
		public MaintenanceJobInfo MaintenanceJobInfo { get; set; }
	}
}
