using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.ScheduleInfo
{
    /// <summary>
    /// Unit of a schedule's Interval.
    /// </summary>
    [DataContract]
    public enum ScheduleType
    {
        [EnumMember]
        Minutes = 0,

        [EnumMember]
        Hours = 1,

        [EnumMember]
        Days = 2
    }
}
