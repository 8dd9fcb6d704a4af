/*
 * A data contract that describes an update: the last allowed and maximum versions, a message, and
 * whether a job is running. ToString lists all four fields, each in quotes; the versions print
 * through VersionInfo's own ToString.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class UpdateInfo
    {
        [DataMember]
        public VersionInfo LastAllowedVersion { get; set; }

        [DataMember]
        public VersionInfo MaxVersion { get; set; }

        [DataMember]
        public string Message { get; set; }

        [DataMember]
        public bool ExistRunningJob { get; set; }

        public override string ToString()
            => $"{nameof(LastAllowedVersion)}: \"{LastAllowedVersion}\"; {nameof(MaxVersion)}: \"{MaxVersion}\"; " +
               $"{nameof(Message)}: \"{Message}\"; {nameof(ExistRunningJob)}: \"{ExistRunningJob}\"";
    }
}
