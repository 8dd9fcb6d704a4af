/*
 * Yandex Disk destination that exposes its TokenInfo display name as the configuration name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.YandexDisk {

    [DataContract]
    public class JobDestinationYandexDiskInfoDto : BaseJobDestintionInfo {
        [DataMember]
        public TokenInfo YandexDiskAccessInfo { 
            get;
            set; 
        }

        /// <summary>
        /// Requires YandexDiskAccessInfo to be set; reading this while it is null throws
        /// NullReferenceException.
        /// </summary>
        public override string ConfigurationName {
            get {
                return YandexDiskAccessInfo.DislayName;
            }
        }
    }
}
