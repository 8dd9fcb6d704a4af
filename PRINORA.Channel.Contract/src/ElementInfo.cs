/*
 * A data contract that pairs an ElementStatus value with a message string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ElementInfo
    {
        [DataMember]
        public ElementStatus Status { get; set; }

        [DataMember]
        public string Message { get; set; }
    }
}
