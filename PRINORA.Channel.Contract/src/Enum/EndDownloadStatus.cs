/*
 * Byte-backed end state of a download; Completed is implicitly zero, so an unset value reads as
 * Completed.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// EndDownloadStatus
    /// </summary>
    [DataContract]
    public enum EndDownloadStatus : byte
    {
        [EnumMember]
        Completed,

        [EnumMember]
        Failed,

        [EnumMember]
        Canceled
    }
}
