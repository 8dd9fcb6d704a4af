/*
 * Four independent flags, sent as a data contract, mark which kinds of backup apply: full,
 * differential, transaction log and folder.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class BackupTypes
    {
        [DataMember]
        public bool Full { get; set; }

        [DataMember]
        public bool Diff { get; set; }

        [DataMember]
        public bool Tran { get; set; }

        [DataMember]
        public bool Folder { get; set; }
    }
}
