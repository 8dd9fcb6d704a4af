/*
 * Holds the OneDrive token for a job destination; the configuration is named by the token's
 * display name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.OneDrive
{
    /// <summary>
    /// JobDestinationOneDriveInfo
    /// </summary>
    [DataContract]
    public class JobDestinationOneDriveInfo : BaseJobDestintionInfo
    {
        [DataMember]
        public TokenInfo OneDriveAccessInfo { get; set; }

        /// <summary>
        /// Needs OneDriveAccessInfo to be set.
        /// </summary>
        public override string ConfigurationName => OneDriveAccessInfo.DislayName;
    }
}
