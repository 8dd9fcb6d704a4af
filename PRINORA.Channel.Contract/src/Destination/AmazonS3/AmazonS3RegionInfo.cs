using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
    /// <summary>
    /// AmazonS3RegionInfo
    /// </summary>
    [DataContract]
    public class AmazonS3RegionInfo
    {        
        /// <summary>
        /// Region
        /// </summary>
        [DataMember]
        public string Region { get; set; }

        /// <summary>
        /// RegionName
        /// </summary>
        [DataMember]
        public string RegionName { get; set; }
    }
}
