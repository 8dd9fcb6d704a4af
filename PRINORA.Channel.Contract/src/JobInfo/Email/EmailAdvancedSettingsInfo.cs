/*
 * SMTP settings for job emails. EnableSsl defaults to true through a nullable backing field, while
 * every other member falls back to its type's default.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email {

    [DataContract]
    public class EmailAdvancedSettingsInfo {

        [DataMember]
        public EmailType EmailType { 
            get;
            set;
        }

        [DataMember]
        public string FromEmail { 
            get;
            set;
        }

        [DataMember]
        public string SmtpMailServer { 
            get;
            set; 
        }

        /// <summary>
        /// A ushort, so 0 to 65535; 0 is accepted and nothing here checks it.
        /// </summary>
        [DataMember]
        public ushort PortMailServer { 
            get; 
            set; 
        }

        [DataMember]
        public  bool  IsActiveAuth { 
            get; 
            set; 
        }

        /// <summary>
        /// DataContractSerializer runs no constructor or field initializer. Keeping this nullable
        /// is what lets an unset or omitted value read back as true instead of false.
        /// </summary>
        private bool? _enableSsl;

        /// <summary>
        /// Getter maps null to true, so an object whose setter was never called reports SSL as
        /// enabled, and serializing it writes true explicitly.
        /// </summary>
        [DataMember]
        public bool EnableSsl {
            get { return (_enableSsl == null) ? true : (bool)_enableSsl; }
            set { _enableSsl = value; }
        }

        [DataMember]
        public string UserName { 
            get; 
            set; 
        }

        [DataMember]
        public string Password { 
            get; 
            set;
        }
    }
}
