/*
 * Holds the S3 settings for one destination as a data contract; JobDestinationAmazonS3Info reads
 * Bucket from it as its configuration name.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
    /// <summary>
    /// AmazonS3SettingsInfo
    /// </summary>
    [DataContract]
    public class AmazonS3SettingsInfo
    {        
        /// <summary>
        /// Bucket
        /// </summary>
        [DataMember]
        public string Bucket { get; set; }

        /// <summary>
        /// Region
        /// </summary>
        [DataMember]
        public string Region { get; set; }

        [DataMember]
        public AmazonS3StorageClass StorageClass { get; set; }

		[DataMember]
		public bool TransferAcceleration { get; set; }

		/// <summary>
		/// A byte, so the thread count is limited to 0–255.
		/// </summary>
		[DataMember]
		public byte MultipleParallelThread { get; set; }

		/// <summary>
		/// An unset value means None, the zero member.
		/// </summary>
		[DataMember]
		public AmazonS3ServerEncryption AmazonS3ServerEncryption { get; set; }
	}
}
