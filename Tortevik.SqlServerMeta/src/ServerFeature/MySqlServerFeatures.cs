using System.Collections.Generic;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    /// <summary>
    /// MySQL: full backups only, as plain ".sql" dumps, with "root" as the default login.
    /// </summary>
    public class MySqlServerFeatures : ISqlServerFeatures
    {
        public const string BackupSqlFileExtension = ".sql";

        public BackupType[] AvailableBackupTypes => new[] { BackupType.Full };

        public string[] AvailableValueSuccessBackupTypeVar => new[] { "FULL" };

        /// <summary>
        /// Same archive patterns as the other kinds, followed by the SQL dump extension.
        /// </summary>
        public IEnumerable<string> GetBackupFileExtensions()
        {
            yield return ".7z";
            yield return ".zip.\\d";
            yield return ".7z.\\d";
            yield return ".zip";
            yield return ".z\\d";
            yield return ".exe";
            yield return BackupSqlFileExtension;
        }

        public IEnumerable<string> GetDatabaseBackupFileExtensions()
        {
            yield return BackupSqlFileExtension;
        }

        /// <summary>
        /// Used as a default only. Callers can still pass another user.
        /// </summary>
        public string DefaultUser { get; } = "root";
    }
}
