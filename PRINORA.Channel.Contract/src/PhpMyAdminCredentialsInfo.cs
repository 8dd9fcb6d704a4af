/*
 * A credentials data contract for phpMyAdmin access: host name, user name and password, added to
 * the CredentialsShortInfo fields.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Credentials;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class PhpMyAdminCredentialsInfo : CredentialsShortInfo
    {
        [DataMember]
        public string HostName { get; set; }

        [DataMember]
        public string Password { get; set; }

        [DataMember]
        public string UserName { get; set; }
    }
}
