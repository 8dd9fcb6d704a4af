/*
 * Byte-backed status with explicit values 0 to 3; Ok is zero and so is the default.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    /// <summary>
    /// ElementStatus
    /// </summary>
    [DataContract]
    public enum ElementStatus : byte
	{
        [EnumMember]
        Ok = 0,

        [EnumMember]
        Message = 1,

        [EnumMember]
        Warning = 2,

        [EnumMember]
        Error = 3
    }
}
