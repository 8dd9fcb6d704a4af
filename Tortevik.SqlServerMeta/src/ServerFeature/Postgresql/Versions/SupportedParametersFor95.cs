/*
 * Lists the pg_dump option strings counted as supported for PostgreSQL 9.5, exposed through
 * IPgDumpVersionFeature like the other version classes.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions
{
    /// <summary>
    /// Has no fields, so any instance yields the same contents.
    /// </summary>
    public class SupportedParametersFor95: IPgDumpVersionFeature
    {
        /// <summary>
        /// Differs from the 9.4 list in both directions: "-i" and "--ignore-version" are dropped,
        /// while "--enable-row-security" and "--snapshot" are added.
        /// </summary>
        public string[] SupportedParameters
        {
            // A new array is created per read, so a change made by one caller is not seen by the
            // next.
            get
            {
                // So "-i" appears in the 9.4 array but in neither this one nor the 9.6 array.
                return new string[]
            {
                "-Fc",
                "-Fd",
                "-a",
                "--data-only",
                "--section",
                "-b",
                "--blobs",
                "--schema",
                "--table",
                "--schema-only",
                "-c",
                "--clean",
                "--if-exists",
                "-C",
                "--create",
                "-E",
                "--encoding",
                "-f",
                "--file",
                "-F",
                "--format",
                "-j",
                "--jobs",
                "--no-synchronized-snapshots",
                "-n",
                "-N",
                "--exclude-schema",
                "-o",
                "--oids",
                "-O",
                "--no-owner",
                "-R",
                "--no-reconnect",
                "-s",
                "--exclude-table-data",
                "-S",
                "--superuser",
                "--disable-triggers",
                "-t",
                "-T",
                "--exclude-table",
                "-v",
                "--verbose",
                "-V",
                "--version",
                "-x",
                "--no-privileges",
                "--no-acl",
                "-Z",
                "--compress",
                "--binary-upgrade",
                "--column-inserts",
                "--attribute-inserts",
                "--disable-dollar-quoting",
                "--enable-row-security",
                "--inserts",
                "--lock-wait-timeout",
                "--no-security-labels",
                "--no-tablespaces",
                "--no-unlogged-table-data",
                "--quote-all-identifiers",
                "--serializable-deferrable",
                "--snapshot",
                "--use-set-session-authorization",
                "-?",
                "--help",
                "-d",
                "--dbname",
                "-h",
                "--host",
                "-p",
                "--port",
                "-U",
                "--username",
                "-w",
                "--no-password",
                "-W",
                "--password",
                "--role"
            };
            }
        }
    }
}
