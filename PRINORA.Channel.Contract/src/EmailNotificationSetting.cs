/*
 * A data contract for email notification: an on/off switch and separate addresses for success mail
 * and failure mail.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class EmailNotificationSetting
    {
        [DataMember]
		public bool IsEnabled { get; set; }

        [DataMember]
		public string SuccessMailAddress { get; set; }

        [DataMember]
		public string FailedEmailAddress { get; set; }
	}
}
