/*
 * Stored credential record: an id, server type, name, integrated-security flag and user name. No
 * password member is declared.
 */
using System.Runtime.Serialization;
using Tortevik.SqlServerMeta;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials {

    [DataContract]
    public class JobCredentialsInfo {

        /// <summary>
        /// A non-nullable long, so a value missing from the payload deserializes as 0.
        /// </summary>
        [DataMember]
        public long CredentialsId { 
            get; 
            set;
        }

        /// <summary>
        /// ServerType comes from the Tortevik.SqlServerMeta library, so its values must match on both
        /// ends.
        /// </summary>
        [DataMember]
        public ServerType ServerType { 
            get;
            set; 
        }


        [DataMember]
        public string Name { 
            get; 
            set; 
        }

        /// <summary>
        /// Kept alongside UserName; nothing here clears one when the other is set.
        /// </summary>
        [DataMember]
        public bool IsIntegratedSecurity { 
            get; 
            set; 
        }

        [DataMember]
        public string UserName { 
            get; 
            set; 
        } 
    }
}
