/*
 * Pairs S3 access keys with bucket settings for one job destination, and names the configuration
 * after the bucket.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
    /// <summary>
    /// JobDestinationAmazonS3Info
    /// </summary>
    [DataContract]
    public class JobDestinationAmazonS3Info : BaseJobDestintionInfo
    {
        /// <summary>
        /// AmazonAccessInfo
        /// </summary>
        [DataMember]
        public AmazonS3AccessInfo AmazonAccessInfo { get; set; }

        /// <summary>
        /// AmazonSettingsInfo
        /// </summary>
        [DataMember]
        public AmazonS3SettingsInfo AmazonSettingsInfo { get; set; }

        /// <summary>
        /// Returns AmazonSettingsInfo.Bucket, so AmazonSettingsInfo must be set first or a
        /// NullReferenceException is thrown.
        /// </summary>
        public override string ConfigurationName=> AmazonSettingsInfo.Bucket;
    }
}
