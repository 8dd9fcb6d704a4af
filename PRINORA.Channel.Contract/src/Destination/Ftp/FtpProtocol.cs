using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Ftp
{
    /// <summary>
    /// FtpProtocol
    /// </summary>
    [DataContract]
    public enum FtpProtocol : byte
    {
        /// <summary>
        /// FTP
        /// </summary>
        [EnumMember]
        Ftp,

        /// <summary>
        /// FTP с неявным использованием SSL/TLS
        /// </summary>
        [EnumMember]
        FtpsI,

        /// <summary>
        /// FTP с явным использованием SSL/TLS
        /// </summary>
        [EnumMember]
        FtpsE,

        /// <summary>
        /// SFTP
        /// </summary>
        [EnumMember]
        Sftp
    }
}
