/*
 * The numbers do not follow priority order: Normal is 0, so an unset field gets it, and Idle, 1,
 * is the lowest.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression
{
    /// <summary>
    /// Process priority of the compressor.
    /// </summary>
    [DataContract]
    public enum CompressionPriority
    {
        [EnumMember]
        Normal = 0,

        [EnumMember]
        Idle = 1,

        [EnumMember]
        BelowNormal = 2,

        [EnumMember]
        AboveNormal = 3,

        [EnumMember]
        High = 4
    }
}
