/*
 * A credentials data contract for a remote SQL server: domain, integrated-security flag, server
 * name, user name, password and a Timeout value. GetFullUserName builds the domain-qualified
 * login.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Credentials;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class RemoteSqlCredentialsInfo : CredentialsShortInfo, IIntegratedSecurityCredentials
    {
        [DataMember]
        public string Domain { get; set; }

        [DataMember]
        public bool IsIntegratedSecurity { get; set; }

        [DataMember]
        public string ServerName { get; set; }

        [DataMember]
        public string UserName { get; set; }

        [DataMember]
        public string Password { get; set; }

        [DataMember]
        public int Timeout { get; set; }

    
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
