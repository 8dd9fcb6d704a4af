/*
 * Zip, 0, is what an unset field holds; members are serialized by name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression
{
    /// <summary>
    /// Archive format.
    /// </summary>
    [DataContract]
    public enum CompressionMethod
    {
        [EnumMember]
        Zip = 0,

        [EnumMember]
        SevenZip = 1
    }
}
