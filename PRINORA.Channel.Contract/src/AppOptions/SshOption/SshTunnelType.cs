/*
 * Lists the two SSH tunnel implementations, stored as a byte.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.AppOptions.SshOption
{
    [DataContract]
    public enum SshTunnelType : byte
    {
        [EnumMember]
        Rebex,

        [EnumMember]
        Putty,
    }
}
