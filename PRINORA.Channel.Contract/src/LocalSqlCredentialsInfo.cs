/*
 * A credentials data contract for a local SQL server: an integrated-security flag, domain, user
 * name and password, plus a helper that builds the domain-qualified login.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Credentials;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class LocalSqlCredentialsInfo : CredentialsShortInfo, IIntegratedSecurityCredentials
    {
        [DataMember]
        public bool IsIntegratedSecurity { get; set; }

        [DataMember]
        public string Domain { get; set; }

        /// <summary>
        /// Obsolete with error set to true, so any compiled reference fails; it still remains a
        /// serialized data member.
        /// </summary>
        [DataMember]
        [Obsolete("Use Name", true)]
        public string ServerName { get; set; }

        [DataMember]
        public string UserName { get; set; }

        [DataMember]
        public string Password { get; set; }

    
        public string GetFullUserName() => CombineUserName(Domain, UserName);


        public static string CombineUserName(string domainName, string userName)
        {
            if (string.IsNullOrEmpty(domainName) && string.IsNullOrEmpty(userName))
                return string.Empty;

            if (!string.IsNullOrEmpty(domainName))
                return domainName + "\\" + userName;

            return userName;
        }
    }
}
