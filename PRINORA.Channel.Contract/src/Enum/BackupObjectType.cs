/*
 * Byte-backed kind of backup object.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// BackupObjectType
    /// </summary>
    [DataContract]
    public enum BackupObjectType : byte
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Database,

        /// <summary>
        /// Set to 4 explicitly while Database is implicitly 1, leaving 2 and 3 unassigned.
        /// </summary>
        [EnumMember]
        Folder = 4
    }
}
