/*
 * Email notification settings for a job: an enable flag, success and failure text, backup type
 * filters, and the SMTP details in EmailAdvancedSettingsInfo.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email {

    [DataContract]
    public class EmailInfo {

        [DataMember]
        public bool Enabled {
            get;
            set; 
        }

        [DataMember]
        public string Success {
            get;
            set;
        }

        [DataMember]
        public string Failure {
            get;
            set;
        }

        [DataMember]
        public BackupTypes BackupTypes {
            get;
            set;
        }

        [DataMember]
        public EmailAdvancedSettingsInfo EmailAdvancedSettingsInfo { 
            get;
            set;
        }

        /// <summary>
        /// An array of BackupType beside the single BackupTypes value. They are separate members
        /// and nothing here keeps them in agreement.
        /// </summary>
        [DataMember]
        public BackupType[] SuccessBackupTypes {
            get; 
            set;
        }
    }
}
