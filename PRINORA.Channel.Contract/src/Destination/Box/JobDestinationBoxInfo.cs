/*
 * Holds the token for a Box destination and uses the token's display name as the configuration
 * name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Box
{
    /// <summary>
    /// JobDestinationBoxInfo
    /// </summary>
    public class JobDestinationBoxInfo : BaseJobDestintionInfo
    {
        /// <summary>
        /// BoxAccessInfo
        /// </summary>
        [DataMember]
        public TokenInfo BoxAccessInfo { get; set; }

        /// <summary>
        /// A null BoxAccessInfo throws NullReferenceException.
        /// </summary>
        public override string ConfigurationName => BoxAccessInfo.DislayName;
    }
}
