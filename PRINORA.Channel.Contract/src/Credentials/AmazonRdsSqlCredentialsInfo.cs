using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Credentials
{
    /// <summary>
    /// AmazonRdsSqlCredentialsInfo
    /// </summary>
    [DataContract]
    public class AmazonRdsSqlCredentialsInfo : CredentialsShortInfo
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
