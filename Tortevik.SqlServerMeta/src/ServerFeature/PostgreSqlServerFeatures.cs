/*
 * Describes a PostgreSQL target: full backups only, .sql dumps either plain or inside the shared
 * archive formats, and a default user named Postgres.
 */
using System.Collections.Generic;
using Tortevik.SqlServerMeta.ArchiverFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class PostgreSqlServerFeatures : ISqlServerFeatures
    {
        public const string BackupSqlFileExtension = ".sql";

        public BackupType[] AvailableBackupTypes => new[] { BackupType.Full };

        public string[] AvailableValueSuccessBackupTypeVar => new[] { "FULL" };

        /// <summary>
        /// Uses the same archive list as the other engines and ends with the native .sql extension.
        /// </summary>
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

        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupSqlFileExtension;
        }

        /// <summary>
        /// Unlike the MySQL and phpMyAdmin classes, the default login here is Postgres, not root.
        /// </summary>
        public string DefaultUser { get; } = "Postgres";
    }
}
