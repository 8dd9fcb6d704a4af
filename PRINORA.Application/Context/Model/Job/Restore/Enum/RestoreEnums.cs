namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum
{
    /// <summary>
    /// What a restore job restores: items picked from the backups found on its destination, or one
    /// backup file.
    /// </summary>
    public enum RestoreOperationType
    {
        SearchBackups = 0,
        RestoreSingleBackup = 1
    }

    /// <summary>
    /// How far the search of a restore job's destination went.
    /// </summary>
    public enum SearchBackupForRestoreStatus
    {
        NotSearched,
        Searching,
        SourceIsFound,
        SourceIsNotFound,
        Error
    }
}
