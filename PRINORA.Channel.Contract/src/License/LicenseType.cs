/*
 * Unknown, 0, is what an unset field holds; each member is serialized by its name, so a rename
 * changes the contract.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.License
{
    /// <summary>
    /// Kind of licence.
    /// </summary>
    [DataContract]
    public enum LicenseType
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Free = 1,

        [EnumMember]
        Trial = 2,

        [EnumMember]
        Subscription = 3
    }
}
