/*
 * Shared base for the cloud SQL option types, adding only the MakeReadOnly flag.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    [DataContract]
    public class CloudSqlBackupOptionsInfo : BaseBackupOptionInfo {

        [DataMember]
        public bool MakeReadOnly { 
            get; 
            set; 
        }
    }
}
