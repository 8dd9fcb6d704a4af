/*
 * A data contract with the outcome for one object of a backup: object id, ObjectType, short and
 * full names, and a BackupObjectStatus. It has no sizes or destination.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobBackupResultInfo
    {
        [DataMember]
        public long ObjectId { get; set; }

        [DataMember]
        public ObjectType ObjectType { get; set; }

        [DataMember]
        public string ObjectName { get; set; }

        [DataMember]
        public string FullObjectName { get; set; }

        [DataMember]
        public BackupObjectStatus BackupObjectStatus { get; set; }
    }
}
