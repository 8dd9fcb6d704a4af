/*
 * Wraps a single ServerType taken from Tortevik.SqlServerMeta.
 */
using System.Runtime.Serialization;
using Tortevik.SqlServerMeta;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption {

    [DataContract]
    public class JobBackupSettings {

        [DataMember]
        public ServerType ServerType { 
            get;
            set;
        }
    }
}
