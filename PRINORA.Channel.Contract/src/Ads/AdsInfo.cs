using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Ads
{
    /// <summary>
    /// AdsInfo
    /// </summary>
    [DataContract]
    public class AdsInfo
    {
        /// <summary>
        /// Height
        /// </summary>
        [DataMember]
        public int? Height { get; set; }

        /// <summary>
        /// Content
        /// </summary>
        [DataMember]
        public string Content { get; set; }

        /// <summary>
        /// IsVisible
        /// </summary>
        [DataMember]
        public bool IsVisible { get; set; }

        /// <summary>
        /// RequestInterval
        /// </summary>
        [DataMember]
        public TimeSpan RequestInterval { get; set; }

        /// <summary>
        /// LastRequestAtUtc
        /// </summary>
        [DataMember]
        public DateTime LastRequestAtUtc { get; set; }
    }
}
