using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// Kind of a job; each kind has its own settings type (see BaseJobSettingsInfo's KnownType list).
    /// </summary>
    [DataContract]
    public enum JobType
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Backup = 1,

        [EnumMember]
        Restore = 2,

        [EnumMember]
        Maintenance = 3
    }
}
