using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.License.SubscriptionFeature
{
    /// <summary>
    /// State of one subscription feature; NotAvailable comes with the upgrade text and address.
    /// </summary>
    [DataContract]
    public enum SubscriptionFeatureState
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        Active = 1,

        [EnumMember]
        Inactive = 2,

        [EnumMember]
        NotAvailable = 3
    }
}
