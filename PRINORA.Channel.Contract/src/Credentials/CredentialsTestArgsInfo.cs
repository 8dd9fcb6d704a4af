using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;

namespace PRINORA.Channel.Contract.DataContract.Credentials
{
    /// <summary>
    /// CredentialsTestArgsInfo
    /// </summary>
    [DataContract]
    public class CredentialsTestArgsInfo
    {
        /// <summary>
        /// Credentials
        /// </summary>
        [DataMember]
        public CredentialsShortInfo Credentials { get; set; }

        /// <summary>
        /// SystemCredentials
        /// </summary>
        [DataMember]
        public SystemCredentialsInfo SystemCredentials { get; set; }
    }
}
