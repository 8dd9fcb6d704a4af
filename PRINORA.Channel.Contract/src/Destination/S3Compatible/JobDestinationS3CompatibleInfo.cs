/*
 * Reuses the Amazon S3 access keys for an S3-compatible destination that has its own settings.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Destination.AmazonS3;

namespace PRINORA.Channel.Contract.DataContract.Destination.S3Compatible
{
    [DataContract]
    public class JobDestinationS3CompatibleInfo : BaseJobDestintionInfo
    {
        [DataMember]
        public AmazonS3AccessInfo S3AccessInfo { get; set; }

        [DataMember]
        public S3CompatibleSettingsInfo S3SettingsInfo { get; set; }

        /// <summary>
        /// Joins the bucket and the base path with a space, so "backups" and "daily" give "backups
        /// daily"; a null string operand becomes empty.
        /// </summary>
        public override string ConfigurationName => S3SettingsInfo.Bucket + " " + JobDestinationSettings.Path;
    }
}
