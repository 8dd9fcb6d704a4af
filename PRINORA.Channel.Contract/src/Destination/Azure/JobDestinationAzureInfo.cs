/*
 * Pairs Azure account credentials with container settings for one job destination and names the
 * configuration after the container.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Azure
{
    /// <summary>
    /// JobDestinationAzureInfo
    /// </summary>
    [DataContract]
    public class JobDestinationAzureInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// AzureAccessInfo
        /// </summary>
        [DataMember]
        public AzureAccessInfo AzureAccessInfo { get; set; }

        /// <summary>
        /// AzureSettingsInfo
        /// </summary>
        [DataMember]
        public AzureSettingsInfo AzureSettingsInfo { get; set; }

        /// <summary>
        /// Reads AzureSettingsInfo.Container, so AzureSettingsInfo must be non-null or a
        /// NullReferenceException is thrown.
        /// </summary>
        public override string ConfigurationName => AzureSettingsInfo.Container;
    }
}
