/*
 * Pairs FTP login credentials with connection settings for one job destination, naming the
 * configuration after the host.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Ftp
{
    /// <summary>
    /// JobDestinationFtpInfo
    /// </summary>
    [DataContract]
    public class JobDestinationFtpInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// FtpAccessInfo
        /// </summary>
        [DataMember]
        public FtpAccessInfo FtpAccessInfo { get; set; }

        /// <summary>
        /// FtpDestinationSettingsInfo
        /// </summary>
        [DataMember]
        public FtpDestinationSettingsInfo FtpDestinationSettingsInfo { get; set; }

        public override string ConfigurationName
        {
            get
            {
                // Reads HostName through FtpDestinationSettingsInfo, so that object must be set or
                // a NullReferenceException is thrown; a null HostName is returned as null.
                return FtpDestinationSettingsInfo.HostName;
            }
        }
    }
}
