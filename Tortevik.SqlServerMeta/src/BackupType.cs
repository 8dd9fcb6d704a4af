/*
 * Byte-sized backup kinds; Unknown is zero, so it is the default value.
 */
namespace Tortevik.SqlServerMeta
{
    public enum BackupType : byte
    {
        Unknown = 0,

        Full,

        Diff,

        TranLog
    }
}
