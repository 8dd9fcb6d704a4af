using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Proxy
{
    /// <summary>
    /// Kind of proxy an FTP connection goes through.
    /// </summary>
    [DataContract]
    public enum FtpProxyType
    {
        [EnumMember]
        None = 0,

        [EnumMember]
        Http = 1,

        [EnumMember]
        Socks4 = 2,

        [EnumMember]
        Socks5 = 3
    }
}
