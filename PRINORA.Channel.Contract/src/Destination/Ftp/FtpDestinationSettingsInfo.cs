/*
 * Groups the connection parameters of an FTP destination, including protocol, active or passive
 * mode and throttling, in one data contract. Advanced transfer tweaks sit in a nested
 * FtpAdvancedSettingsInfo object.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Ftp
{
    /// <summary>
    /// FtpDestinationSettingsInfo
    /// </summary>
    [DataContract]
    public class FtpDestinationSettingsInfo
    {        
        /// <summary>
        /// Port
        /// </summary>
        [DataMember]
        public int Port { get; set; }

        /// <summary>
        /// MaxSpeed
        /// </summary>
        [DataMember]
        public int MaxSpeed { get; set; }

        /// <summary>
        /// KeepAlive
        /// </summary>
        [DataMember]
        public bool KeepAlive { get; set; }

        /// <summary>
        /// Interval
        /// </summary>
        [DataMember]
        public int Interval { get; set; }

        /// <summary>
        /// FtpProtocol
        /// </summary>
        [DataMember]
        public FtpProtocol FtpProtocol { get; set; }

        /// <summary>
        /// ConnectionType
        /// </summary>
        [DataMember]
        public FtpConnectionType ConnectionType { get; set; }

        /// <summary>
        /// JobDestinationFtpInfo returns this value as its configuration name.
        /// </summary>
        [DataMember]
        public string HostName { get; set; }

        /// <summary>
        /// A reference that stays null unless assigned; this class does not create it.
        /// </summary>
        [DataMember]
        public FtpAdvancedSettingsInfo FtpAdvancedSettings { get; set; }
    }
}
