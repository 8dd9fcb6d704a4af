/*
 * Describes where a backup job stores its output, as data contract types passed through
 * serialization. BaseJobDestintionInfo is the common root for every destination kind. It carries
 * nullable destination and job identifiers and a JobDestinationSettings record, which holds two
 * separate KeepInfo retention spans. TokenInfo bundles refresh and access tokens with a display
 * name, which a derived destination can expose as its ConfigurationName.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Destination.Azure;
using PRINORA.Channel.Contract.DataContract.Destination.BackBlaze;
using PRINORA.Channel.Contract.DataContract.Destination.Box;
using PRINORA.Channel.Contract.DataContract.Destination.AmazonS3;
using PRINORA.Channel.Contract.DataContract.Destination.Dropbox;
using PRINORA.Channel.Contract.DataContract.Destination.Folder;
using PRINORA.Channel.Contract.DataContract.Destination.Ftp;
using PRINORA.Channel.Contract.DataContract.Destination.GoogleDrive;
using PRINORA.Channel.Contract.DataContract.Destination.OneDrive;
using PRINORA.Channel.Contract.DataContract.Destination.OneDrive4Business;
using PRINORA.Channel.Contract.DataContract.Destination.S3Compatible;
using PRINORA.Channel.Contract.DataContract.Destination.YandexDisk;

namespace PRINORA.Channel.Contract.DataContract.Destination {

    /// <summary>
    /// DataContractSerializer can only rebuild a derived destination held in a base-typed member if
    /// the subtype is declared here or registered some other way. A new destination class left off
    /// this list fails to serialize or deserialize in that position.
    /// </summary>
    [DataContract]
    [KnownType(typeof(JobDestinationFolderInfo))]
    [KnownType(typeof(JobDestinationFtpInfo))]
    [KnownType(typeof(JobDestinationAmazonS3Info))]
    [KnownType(typeof(JobDestinationAzureInfo))]
    [KnownType(typeof(JobDestinationDropboxInfo))]
    [KnownType(typeof(JobDestinationGoogleDriveInfo))]
    [KnownType(typeof(JobDestinationOneDrive4BusinessInfo))]
    [KnownType(typeof(JobDestinationOneDriveInfo))]
    [KnownType(typeof(JobDestinationBoxInfo))]
    [KnownType(typeof(JobDestinationBackBlazeInfoDto))]
    [KnownType(typeof(JobDestinationYandexDiskInfoDto))]
    [KnownType(typeof(JobDestinationS3CompatibleInfo))]
    public abstract class BaseJobDestintionInfo {

        protected BaseJobDestintionInfo() {
            
        }

        /// <summary>
        /// Nullable, so null stays distinct from 0 across serialization.
        /// </summary>
        [DataMember]
        public int? DestinationId { 
            get; 
            set; 
        }

        [DataMember]
        public int? JobId { 
            get; 
            set; 
        }

        [DataMember]
        public bool  IsDefaultAdvancedSetting { 
            get; 
            set; 
        }

        /// <summary>
        /// Reference type with no default instance. After deserialization it is null when the
        /// sender omitted it.
        /// </summary>
        [DataMember]
        public JobDestinationSettings JobDestinationSettings { 
            get; 
            set; 
        }

        /// <summary>
        /// For web
        /// </summary>
        public abstract string ConfigurationName { get; }
    }

    /// <summary>
    /// KeepInfo and IncKeepInfo are separate instances, so each can be null or set independently of
    /// the other.
    /// </summary>
    [DataContract]
    public class JobDestinationSettings {

        [DataMember]
        public KeepInfo KeepInfo {
            get;
            set;
        }

        [DataMember]
        public KeepInfo IncKeepInfo {
            get;
            set;
        }

        [DataMember]
        public BackupTypes BackupTypes {
            get;
            set;
        }

        [DataMember]
        public JobDestinationType JobDestinationType {
            get;
            set;
        }


        [DataMember]
        public string Path {
            get;
            set;
        }

        [DataMember]
        public bool ErrorOnFileValidation {
            get;
            set;
        }
    }

    /// <summary>
    /// Retention span split into months and days. Both are plain ints with no range check, so zero
    /// or negative values pass through unchanged.
    /// </summary>
    [DataContract]
    public class KeepInfo {

        [DataMember]
        public int Months {
            get;
            set;
        }

        [DataMember]
        public int Days {
            get;
            set;
        }

    }

    /// <summary>
    /// DislayName is what JobDestinationYandexDiskInfoDto returns as its ConfigurationName. The
    /// data member name follows the property spelling, so renaming it changes the contract.
    /// </summary>
    [DataContract]
    public class TokenInfo {

        [DataMember]
        public string RefreshToken {
            get;
            set;
        }

        [DataMember]
        public string  AccessToken {
            get; 
            set;
        }

        [DataMember]
        public string DislayName {
            get; 
            set;
        }

        [DataMember]
        public string Message {
            get; 
            set;
        }

        /// <summary>
        /// Stored as a byte, so only values 0 to 255 fit.
        /// </summary>
        [DataMember]
        public byte ApiServiceType {
            get; 
            set; 
        }

    }
}
