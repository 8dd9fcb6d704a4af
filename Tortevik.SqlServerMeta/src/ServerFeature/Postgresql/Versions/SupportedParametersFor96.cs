/*
 * Lists the pg_dump option strings counted as supported for PostgreSQL 9.6, served through
 * IPgDumpVersionFeature like the other version classes, and holds the largest of these arrays.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions
{
    /// <summary>
    /// Has no fields, so every instance gives equal contents.
    /// </summary>
    public class SupportedParametersFor96 : IPgDumpVersionFeature
    {
        /// <summary>
        /// Equals the 9.5 list with one addition, "--strict-names", placed after "--snapshot".
        /// </summary>
        public string[] SupportedParameters
        {
            // Allocates a new array on every read, so callers cannot change the list seen by later
            // callers.
            get
            {
                // As in the 9.5 list, "-i" and "--ignore-version" are absent; the only joined
                // format spellings are "-Fc" and "-Fd", while the bare "-F" and "--format" are
                // listed separately.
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
                    "--strict-names",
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
