/*
 * Integrated-security flag plus a system user name string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials {

    [DataContract]
    public class JobAuthInfo {

        /// <summary>
        /// Spelled IsIntegratedSecuroty, which is also its serialized name.
        /// </summary>
        [DataMember]
        public bool IsIntegratedSecuroty { 
            get; 
            set; 
        }

        [DataMember]
        public string SysUserName { 
            get;
            set;
        }
    }
}
