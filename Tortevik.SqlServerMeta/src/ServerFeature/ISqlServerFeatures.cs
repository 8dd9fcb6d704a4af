/*
 * Contract for what one server kind offers: backup kinds, AvailableValueSuccessBackupTypeVar
 * values, backup file extensions and a default user.
 */
using System.Collections.Generic;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public interface ISqlServerFeatures
    {
        BackupType[] AvailableBackupTypes { get; }

        string[] AvailableValueSuccessBackupTypeVar { get; }

        IEnumerable<string> GetBackupFileExtensions();

        IEnumerable<string> GetDatabaseBackupFileExtensions();

        string DefaultUser { get; }

    }
}
