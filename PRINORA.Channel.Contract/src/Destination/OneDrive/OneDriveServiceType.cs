using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.OneDrive
{
    /// <summary>
    /// OneDriveServiceType
    /// </summary>
    [DataContract]
    public enum OneDriveServiceType : byte
    {
        /// <summary>
        /// OneDrive для клиентов
        /// </summary>
        [EnumMember]
        Live,

        /// <summary>
        /// OneDrive представление для разработчика в соответствие с документацией
        /// </summary>
        [EnumMember]
        Graph
    }
}
