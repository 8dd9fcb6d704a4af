using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email
{
    /// <summary>
    /// Result of checking one e-mail address.
    /// </summary>
    [DataContract]
    public enum EmailState
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Valid = 1,

        [EnumMember]
        Invalid = 2
    }
}
