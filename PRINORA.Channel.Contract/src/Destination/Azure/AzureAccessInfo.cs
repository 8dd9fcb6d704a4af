using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Azure
{
    /// <summary>
    /// AzureAccessInfo
    /// </summary>
    [DataContract]
    public class AzureAccessInfo
    {        
        /// <summary>
        /// AccountName
        /// </summary>
        [DataMember]
        public string AccountName { get; set; }

        /// <summary>
        /// AccountKey
        /// </summary>
        [DataMember]
        public string AccountKey { get; set; }
    }
}
