/*
 * Adds no members; only the runtime type tells it apart from other cloud SQL options.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    public class AmazonRdsSqlBackupOptionsInfo: CloudSqlBackupOptionsInfo {
    }
}
