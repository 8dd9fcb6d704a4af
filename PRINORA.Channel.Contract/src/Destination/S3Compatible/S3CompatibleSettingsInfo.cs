/*
 * Describes an S3-compatible service as a data contract: its endpoint, authentication region,
 * bucket and upload tuning.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Destination.AmazonS3;

namespace PRINORA.Channel.Contract.DataContract.Destination.S3Compatible
{
    [DataContract]
    public class S3CompatibleSettingsInfo
    {
        [DataMember]
        public string EndPoint { get; set; }

        [DataMember]
        public string AuthenticationRegion { get; set; }

        [DataMember]
        public string Bucket { get; set; }

        [DataMember]
        public bool SupportMultipartUpload { get; set; }

        /// <summary>
        /// A byte, so the count is limited to 0–255.
        /// </summary>
        [DataMember]
        public byte MultipleParallelThread { get; set; }

        /// <summary>
        /// Stored as a raw byte, with no enum attached to it here.
        /// </summary>
        [DataMember]
        public byte PresetType { get; set; }
    }
}
