/*
 * A data contract that carries only a service account user name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ServiceCredentialsInfo
    {
        [DataMember]
        public string UserName { get; set; }
    }
}
