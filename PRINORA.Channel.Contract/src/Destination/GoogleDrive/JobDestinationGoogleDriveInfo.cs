/*
 * Holds the Google Drive token for one job destination and uses its display name as the
 * configuration name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.GoogleDrive
{
    /// <summary>
    /// JobDestinationGoogleDriveInfo
    /// </summary>
    [DataContract]
    public class JobDestinationGoogleDriveInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// GoogleDriveAccessInfo
        /// </summary>
        [DataMember]
        public TokenInfo GoogleDriveAccessInfo { get; set; }

        /// <summary>
        /// GoogleDriveAccessInfo must be non-null when this is read.
        /// </summary>
        public override string ConfigurationName => GoogleDriveAccessInfo.DislayName;
    }
}
