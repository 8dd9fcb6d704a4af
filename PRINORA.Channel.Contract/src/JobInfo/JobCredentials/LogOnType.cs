using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials
{
    /// <summary>
    /// How the job logs on with the Windows account; Default runs under the service's own account, the others are the Windows logon types with their numbers.
    /// </summary>
    [DataContract]
    public enum LogOnType
    {
        [EnumMember]
        Default = 0,

        [EnumMember]
        Interactive = 2,

        [EnumMember]
        Network = 3,

        [EnumMember]
        Batch = 4,

        [EnumMember]
        Service = 5,

        [EnumMember]
        NetworkCleartext = 8,

        [EnumMember]
        NewCredentials = 9
    }
}
