/*
 * Levels rise with the number, from Store, 0, which an unset field holds, to Ultra, 5; the data
 * contract serializer writes each member by its name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression
{
    /// <summary>
    /// Compression level of the archive.
    /// </summary>
    [DataContract]
    public enum CompressionLevel
    {
        [EnumMember]
        Store = 0,

        [EnumMember]
        Fastest = 1,

        [EnumMember]
        Fast = 2,

        [EnumMember]
        Normal = 3,

        [EnumMember]
        Maximum = 4,

        [EnumMember]
        Ultra = 5
    }
}
