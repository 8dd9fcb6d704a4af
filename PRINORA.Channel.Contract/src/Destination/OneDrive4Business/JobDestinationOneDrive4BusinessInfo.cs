/*
 * Holds the token and endpoint settings for a OneDrive for Business destination, naming the
 * configuration by the token's display name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.OneDrive4Business
{
    /// <summary>
    /// JobDestinationOneDrive4BusinessInfo
    /// </summary>
    [DataContract]
    public class JobDestinationOneDrive4BusinessInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// OneDrive4BusinessAccessInfo
        /// </summary>
        [DataMember]
        public TokenInfo OneDrive4BusinessAccessInfo { get; set; }

        /// <summary>
        /// ConfigurationName does not use this, so it may stay null.
        /// </summary>
        [DataMember]
        public OneDriveForBusinessSettingsInfo OneDriveForBusinessSettings { get; set; }

        /// <summary>
        /// Throws NullReferenceException when OneDrive4BusinessAccessInfo is null.
        /// </summary>
        public override string ConfigurationName => OneDrive4BusinessAccessInfo.DislayName;
    }
}
