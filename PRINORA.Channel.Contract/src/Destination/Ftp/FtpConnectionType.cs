using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Ftp
{
    /// <summary>
    /// FtpConnectionType
    /// </summary>
    [DataContract]
    public enum FtpConnectionType : byte
    {
        /// <summary>
        /// ACTIVE FTP
        /// </summary>
        [EnumMember]
        Active,

        /// <summary>
        /// PASSIVE FTP
        /// </summary>
        [EnumMember]
        Passive
    }
}
