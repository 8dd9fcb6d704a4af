/*
 * A data contract that groups a backup's per-object results and entries with the server type (from
 * SqlServerMeta), the credentials id and name, and the backup id.
 */
using System.Runtime.Serialization;
using Tortevik.SqlServerMeta;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobBackupObjectsInfo
    {
        [DataMember]
        public ServerType ServerType { get; set; }

        [DataMember]
        public int CredentialsId { get; set; }

        [DataMember]
        public string CredentialName { get; set; }

        [DataMember]
        public long BackupId { get; set; }

        [DataMember]
        public JobBackupResultInfo[] JobBackupResults { get; set; }

        [DataMember]
        public JobBackupInfo[] JobBackups { get; set; }
    }
}
