/*
 * The full job settings data contract. It extends the base settings with system credentials,
 * destination links, schedule, restore-on-another-computer options, job details, email
 * notification, common settings and status. Because it is a known type of BaseJobSettingsInfo, it
 * can be sent where the base type is declared.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;
using PRINORA.Channel.Contract.DataContract.RestoreOnAnotherComputer;

namespace PRINORA.Channel.Contract.DataContract
{
    /// <summary>
    ///     Класс, описывающий настройки задачи и расписания
    /// </summary>
    [DataContract]
    public class JobSettingInfo : BaseJobSettingsInfo
    {
        [DataMember]
        public SystemCredentialsInfo SystemCredentialsInfo { get; set; }

		[DataMember]
		public JobLinkDestinationShortInfo[] Destinations { get; set; }

		[DataMember]
        public ScheduleInfo.ScheduleInfo ScheduleInfo { get; set; }

        [DataMember]
        public RestoreOnAnother RestoreOnAnother { get; set; }

        [DataMember]
        public JobInfo.JobInfo JobInfo { get; set; }
        
		[DataMember]
		public EmailNotificationSetting EmailNotification { get; set; }

		[DataMember]
		public JobCommonSettingsInfo JobCommonSettings { get; set; }

		[DataMember]
		public JobStatus JobStatus { get; set; }
	}
}
