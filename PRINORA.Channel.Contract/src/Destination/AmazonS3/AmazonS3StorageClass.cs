/*
 * Int-backed storage class whose serialized text comes from each EnumMember Value, so
 * StandardInfrequentAccess is written as STANDARD_IA.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
    /// <summary>
    /// AmazonS3StorageClass
    /// </summary>
    [DataContract]
    public enum AmazonS3StorageClass
    {
        /// <summary>
        /// Zero, so an unset property reads as Unknown.
        /// </summary>
        [EnumMember]
        Unknown = 0,
        
        [EnumMember(Value = "STANDARD")]
        Standard,

        [EnumMember(Value = "STANDARD_IA")]
        StandardInfrequentAccess,

        [EnumMember(Value = "REDUCED_REDUNDANCY")]
        ReducedRedundancy
    }
}
