using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Azure
{
    /// <summary>
    /// AzureSettingsInfo
    /// </summary>
    [DataContract]
    public class AzureSettingsInfo
    {
        /// <summary>
        /// Container
        /// </summary>
        [DataMember]
        public string Container { get; set; }
    }
}
