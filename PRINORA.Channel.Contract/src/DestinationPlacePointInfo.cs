/*
 * A data contract that describes where a backup object was placed: a destination id and type, a
 * tag, a configuration name and a path.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class DestinationPlacePointInfo
    {
        [DataMember]
        public int DestinationId { get; set; }

        [DataMember]
        public DestinationType DestinationType { get; set; }

        [DataMember]
        public string Tag { get; set; }

        [DataMember]
        public string ConfigurationName { get; set; }

        [DataMember]
        public string Path { get; set; }
    }
}
