/*
 * Data contracts that link a job to a destination. JobDestinationShortInfo holds the job-specific
 * path and emergency flag. JobLinkDestinationShortInfo pairs it with the destination's short info.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobDestinationShortInfo
    {
        [DataMember]
        public string Path { get; set; }

        [DataMember]
        public bool IsEmergency { get; set; }
    }

    [DataContract]
    public class JobLinkDestinationShortInfo
    {
        [DataMember]
        public DestinationShortInfo Destination { get; set; }

        [DataMember]
        public JobDestinationShortInfo JobDestination { get; set; }
    }
}
