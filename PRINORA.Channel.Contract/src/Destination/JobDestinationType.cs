using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination
{
    /// <summary>
    /// JobDestinationType
    /// </summary>
    [DataContract]
    public enum JobDestinationType : byte
    {
        /// <summary>
        /// Целевое хранилище
        /// </summary>
        [EnumMember]
        General,

        /// <summary>
        /// Дополнительное хранилище (срочная загрузка)
        /// </summary>
        [EnumMember]
        Emergency
    }
}
