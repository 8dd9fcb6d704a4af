/*
 * Cloud SQL options that add a snapshot switch to the inherited MakeReadOnly flag.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    [DataContract]
    public class AzureSqlBackupOptionsInfo : CloudSqlBackupOptionsInfo {

        [DataMember]
        public bool CreateSnapshot { 
            get; 
            set; 
        }
    }
}
