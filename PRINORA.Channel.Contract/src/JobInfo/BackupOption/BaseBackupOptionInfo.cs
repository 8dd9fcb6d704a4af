/*
 * Root of the per-engine backup option contracts, with no members of its own.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.MySql;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PhpMyAdmin;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption {

    /// <summary>
    /// The known types let a member typed as BaseBackupOptionInfo carry any listed engine's options
    /// through DataContractSerializer. Unlisted subclasses fail there.
    /// </summary>
    [DataContract]
    [KnownType(typeof(LocalSqlBackupOptionsInfo))]
    [KnownType(typeof(RemoteSqlBackupOptionInfo))]
    [KnownType(typeof(AzureSqlBackupOptionsInfo))]
    [KnownType(typeof(AmazonRdsSqlBackupOptionsInfo))]
    [KnownType(typeof(PhpMyAdminBackupOptionsInfo))]
    [KnownType(typeof(MySqlBackupOptionsInfo))]
    [KnownType(typeof(PostgreSqlBackupOptionsInfo))]
    public class BaseBackupOptionInfo {

    }
}
