/*
 * Describes a remote SQL Server target: full backups only, .sql files plain or archived, sa as the
 * default user, no snapshots and bacpac as the preferred export. Unlike the Azure and RDS classes,
 * it does not derive from the cloud base and keeps its own extension lists.
 */
using System.Collections.Generic;

using Tortevik.SqlServerMeta.ArchiverFeature;
using Tortevik.SqlServerMeta.SqlServerInstanseFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class RemoteMSSqlServerFeatures : ISqlServerEngineFeatures
    {
        public const string BackupSqlFileExtension = ".sql";

        public BackupType[] AvailableBackupTypes => new[] { BackupType.Full };

        public string[] AvailableValueSuccessBackupTypeVar => new[] { "FULL" };

        public IEnumerable<string> GetBackupFileExtensions()
        {
            yield return ArchiverFeatures.FileExtension7Zip;
            yield return ArchiverFeatures.FileExtension7ZipVolumeZip;
            yield return ArchiverFeatures.FileExtension7ZipVolume7Zip;
            yield return ArchiverFeatures.FileExtensionZip;
            yield return ArchiverFeatures.FileExtensionZipVolume;
            yield return ArchiverFeatures.FileExtensionExe;
            yield return BackupSqlFileExtension;
        }

        /// <summary>
        /// Returns only .sql, not the .bak used by the local server class.
        /// </summary>
        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupSqlFileExtension;
        }

        public string DefaultUser { get; } = "sa";

        public bool CanCreateSnapshot => false;

        public SqlServerExportType PreferExportType => SqlServerExportType.Bacpac;
    }
}
