using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
    /// <summary>
    /// AmazonS3AccessInfo
    /// </summary>
    [DataContract]
    public class AmazonS3AccessInfo
    {        
        /// <summary>
        /// AccessKey
        /// </summary>
        [DataMember]
        public string AccessKey { get; set; }

        /// <summary>
        /// SecretKey
        /// </summary>
        [DataMember]
        public string SecretKey { get; set; }
    }
}
