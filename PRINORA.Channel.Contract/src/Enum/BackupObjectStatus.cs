/*
 * Byte-backed outcome of backing up one object; the members are numbered implicitly, from Unknown
 * at 0 to Skipped at 4.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// BackupObjectStatus
    /// </summary>
    [DataContract]
    public enum BackupObjectStatus : byte
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Success,
        
        [EnumMember]
        Warning,

        [EnumMember]
        Failed,

        [EnumMember]
        Skipped
    }
}
