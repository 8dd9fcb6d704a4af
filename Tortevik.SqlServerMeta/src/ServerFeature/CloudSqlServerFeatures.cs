/*
 * Supplies the backup rules shared by cloud-hosted SQL Server targets: only full backups, and the
 * file extensions their backups may carry. The Azure and Amazon RDS classes derive from it and add
 * their snapshot and export choices.
 */
using System.Collections.Generic;
using Tortevik.SqlServerMeta.ArchiverFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class CloudSqlServerFeatures : ISqlServerFeatures
    {
        public const string BackupAzureFileExtension = ".bacpac";
        public const string DacpacAzureFileExtension = ".dacpac";

        /// <summary>
        /// A new array is built on every read, so a caller that changes its copy does not affect
        /// other callers.
        /// </summary>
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
            yield return BackupAzureFileExtension;
            yield return DacpacAzureFileExtension;
        }

        /// <summary>
        /// Lists only the two database export formats, without the archive formats.
        /// </summary>
        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupAzureFileExtension;
            yield return DacpacAzureFileExtension;
        }

        /// <summary>
        /// Cloud servers offer no default login.
        /// </summary>
        public string DefaultUser => null;
    }
}
