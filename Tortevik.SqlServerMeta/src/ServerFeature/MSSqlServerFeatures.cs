/*
 * Describes a locally installed SQL Server target. It is the only feature class here with full,
 * differential and transaction-log backups, and its backups may carry the native .bak extension or
 * one of the shared archive formats.
 */
using System.Collections.Generic;
using Tortevik.SqlServerMeta.ArchiverFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class MSSqlServerFeatures : ISqlServerFeatures
    {
        public const string BackupLocalFileExtension = ".bak";

        public BackupType[] AvailableBackupTypes => new[] { BackupType.Full, BackupType.Diff, BackupType.TranLog };

        /// <summary>
        /// Five success values are accepted, including _COPY variants of FULL and TRAN_LOG; DIFF
        /// has no such variant.
        /// </summary>
        public string[] AvailableValueSuccessBackupTypeVar => new[]
                {
                    "FULL",
                    "FULL_COPY",
                    "DIFF",
                    "TRAN_LOG",
                    "TRAN_LOG_COPY"
                };

        public IEnumerable<string> GetBackupFileExtensions()
        {
            yield return ArchiverFeatures.FileExtension7Zip;
            yield return ArchiverFeatures.FileExtension7ZipVolumeZip;
            yield return ArchiverFeatures.FileExtension7ZipVolume7Zip;
            yield return ArchiverFeatures.FileExtensionZip;
            yield return ArchiverFeatures.FileExtensionZipVolume;
            yield return ArchiverFeatures.FileExtensionExe;
            yield return BackupLocalFileExtension;
        }

        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupLocalFileExtension;
        }

        /// <summary>
        /// There is no initialiser, setter or constructor, so this is always null.
        /// </summary>
        public string DefaultUser { get; }

    }
}
