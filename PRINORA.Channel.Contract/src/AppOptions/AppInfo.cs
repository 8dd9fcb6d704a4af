using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.AppOptions
{
    /// <summary>
    /// AppInfo
    /// </summary>
    [DataContract]
    public class AppInfo
    {
        /// <summary>
        /// ComputerName
        /// </summary>
        [DataMember]
        public string ComputerName { get; set; }

        /// <summary>
        /// IsSystemName
        /// </summary>
        [DataMember]
        public bool IsSystemName { get; set; }
    }
}
