/*
 * Pairs optional login credentials with a target path for a folder destination; the configuration
 * is identified by that path.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Folder
{
    /// <summary>
    /// JobDestinationFolderInfo
    /// </summary>
    [DataContract]
    public class JobDestinationFolderInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// FolderAccessInfo
        /// </summary>
        [DataMember]
        public FolderAccessInfo FolderAccessInfo { get; set; }

        /// <summary>
        /// FolderDestinationSettingsInfo
        /// </summary>
        [DataMember]
        public FolderDestinationSettingsInfo FolderDestinationSettingsInfo { get; set; }

        public override string ConfigurationName
        {
            // Returns the path as stored, or null if it is unset; a null
            // FolderDestinationSettingsInfo throws NullReferenceException.
            get { return FolderDestinationSettingsInfo.Path; }
        }
    }
}
