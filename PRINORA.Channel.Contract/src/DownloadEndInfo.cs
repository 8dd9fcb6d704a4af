/*
 * A data contract that reports how a download ended, as an EndDownloadStatus value plus a
 * free-text message.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class DownloadEndInfo
    {
        [DataMember]
        public EndDownloadStatus DownloadEndStatus { get; set; }

        [DataMember]
        public string Message { get; set; }
    }
}
