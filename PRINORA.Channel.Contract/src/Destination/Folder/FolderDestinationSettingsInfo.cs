using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.Folder
{
    /// <summary>
    /// FolderDestinationSettingsInfo
    /// </summary>
    [DataContract]
    public class FolderDestinationSettingsInfo
    {
        /// <summary>
        /// Path
        /// </summary>
        [DataMember]
        public string Path { get; set; }
    }
}
