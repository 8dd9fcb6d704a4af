/*
 * Lists the pg_dump option strings counted as supported for PostgreSQL 9.3, through the same
 * IPgDumpVersionFeature property as the other version classes.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions
{
    /// <summary>
    /// Has no fields; its answer depends on nothing but the array literal below.
    /// </summary>
    public class SupportedParametersFor93 : IPgDumpVersionFeature
    {
        /// <summary>
        /// Holds every 9.2 entry plus seven more: "-Fc", "-j", "--jobs",
        /// "--no-synchronized-snapshots", "--use-set-session-authorization", "-d" and "--dbname".
        /// </summary>
        public string[] SupportedParameters
        {
            // Returns a freshly built array each time, so edits by one caller never reach the
            // next.
            get
            {
                // "-Fc" is the format switch joined with its value c, pg_dump's custom format, so
                // it is a separate string from the bare "-F" and "--format" entries.
                return new string[]
                {
                    "-Fc",
                    "-a",
                    "--data-only",
                    "-b",
                    "--blobs",
                    "--schema",
                    "--schema-only",
                    "-c",
                    "--clean",
                    "-C",
                    "--create",
                    "-E",
                    "--encoding",
                    "-f",
                    "--file",
                    "-F",
                    "--format",
                    "-i",
                    "--ignore-version",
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
                    "--table",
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
                    "--inserts",
                    "--lock-wait-timeout",
                    "--no-security-labels",
                    "--no-tablespaces",
                    "--no-unlogged-table-data",
                    "--quote-all-identifiers",
                    "--section",
                    "--serializable-deferrable",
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
