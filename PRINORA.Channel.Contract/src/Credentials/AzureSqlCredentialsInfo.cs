using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Credentials
{
    /// <summary>
    /// AzureSqlCredentialsInfo
    /// </summary>
    [DataContract]
    public class AzureSqlCredentialsInfo : CredentialsShortInfo
    {
        /// <summary>
        /// ServerName
        /// </summary>
        [DataMember]
        public string ServerName { get; set; }

        /// <summary>
        /// UserName
        /// </summary>
        [DataMember]
        public string UserName { get; set; }

        /// <summary>
        /// Password
        /// </summary>
        [DataMember]
        public string Password { get; set; }
    }
}
