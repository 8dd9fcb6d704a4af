using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email
{
    /// <summary>
    /// Which server sends the job e-mails: the service's own or the SMTP server of the advanced settings.
    /// </summary>
    [DataContract]
    public enum EmailType
    {
        [EnumMember]
        Default = 0,

        [EnumMember]
        Smtp = 1
    }
}
