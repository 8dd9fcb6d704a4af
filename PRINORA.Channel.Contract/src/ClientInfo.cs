/*
 * A data contract that carries a single client name string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ClientInfo
    {
        [DataMember]
        public string ClientName { get; set; }
    }
}
