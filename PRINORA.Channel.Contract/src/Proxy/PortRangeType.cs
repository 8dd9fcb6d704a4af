using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Proxy
{
    /// <summary>
    /// Which local port an SFTP connection binds: any, LocalPort, or one between MinPort and MaxPort.
    /// </summary>
    [DataContract]
    public enum PortRangeType
    {
        [EnumMember]
        Any = 0,

        [EnumMember]
        Fixed = 1,

        [EnumMember]
        Range = 2
    }
}
