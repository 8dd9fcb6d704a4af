/*
 * Holds the token for a Dropbox job destination and reports the token's display name as the
 * configuration name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Dropbox
{
    /// <summary>
    /// JobDestinationDropboxInfo
    /// </summary>
    [DataContract]
    public class JobDestinationDropboxInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// DropboxAccessInfo
        /// </summary>
        [DataMember]
        public TokenInfo DropboxAccessInfo { get; set; }

        /// <summary>
        /// DropboxAccessInfo must be set before this is read.
        /// </summary>
        public override string ConfigurationName => DropboxAccessInfo.DislayName;
    }
}
