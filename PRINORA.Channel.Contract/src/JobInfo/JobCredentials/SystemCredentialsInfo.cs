/*
 * Windows-style logon details plus a helper that joins domain and user into one account name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials {

    [DataContract]
    public class SystemCredentialsInfo {

        [DataMember]
        public LogOnType LogOnType {
            get;
            set;
        }

        [DataMember]
        public string DomainName {
            get;
            set;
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

        [DataMember]
        public string ServiceUserName {
            get;
            set;
        }

        /// <summary>
        /// Joins with a backslash: DomainName "CORP" and UserName "svc" give "CORP\svc". A null or
        /// empty DomainName returns UserName unchanged, which may itself be null.
        /// </summary>
        public string GetFullUserName() {
            string result = DomainName;
            if (!string.IsNullOrEmpty(result))
                result += "\\" + UserName;
            else
                result = UserName;

            return result;
        }
    }

}
