/*
 * Byte-backed direction of a configuration transfer; Export is zero and thus the default.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// ConfigurationOperationType
    /// </summary>
    [DataContract]
    public enum ConfigurationOperationType : byte
    {
        [EnumMember]
        Export,

        [EnumMember]
        Import
    }
}
