using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// Level of a job log record; as a filter of the log operations, All takes every level.
    /// </summary>
    [DataContract]
    public enum MessageType
    {
        [EnumMember]
        All = 0,

        [EnumMember]
        Info = 1,

        [EnumMember]
        Warning = 2,

        [EnumMember]
        Error = 3
    }
}
