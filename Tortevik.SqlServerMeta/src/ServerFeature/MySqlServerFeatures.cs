/*
 * Describes a MySQL target: full backups only, .sql dumps either plain or inside the shared
 * archive formats, and root as the default user.
 */
using System.Collections.Generic;
using Tortevik.SqlServerMeta.ArchiverFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class MySqlServerFeatures : ISqlServerFeatures
    {
        public const string BackupSqlFileExtension = ".sql";

        public BackupType[] AvailableBackupTypes => new[] { BackupType.Full };

        public string[] AvailableValueSuccessBackupTypeVar => new[] { "FULL" };

        /// <summary>
        /// Archive formats come first and the native .sql extension last, in the same order as the
        /// other server classes.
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

        /// <summary>
        /// Returns only the extension of an unarchived dump.
        /// </summary>
        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupSqlFileExtension;
        }

        public string DefaultUser { get; } = "root";
    }
}
