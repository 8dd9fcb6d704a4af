/*
 * Lists the pg_dump option strings counted as supported for PostgreSQL 9.4, read through the
 * IPgDumpVersionFeature property like the other version classes.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions
{
    /// <summary>
    /// Has no fields, so all instances give equal arrays.
    /// </summary>
    public class SupportedParametersFor94 : IPgDumpVersionFeature
    {
        /// <summary>
        /// Matches the 9.3 list plus "-Fd", the format switch joined with d for pg_dump's directory
        /// format, and "--if-exists", which pg_dump uses together with "--clean".
        /// </summary>
        public string[] SupportedParameters
        {
            // Builds the array anew on every read; callers get their own copy and cannot alter the
            // list for others.
            get
            {
                // Entry order differs between version classes, for example "--section" sits beside
                // "--data-only" here but near the end in 9.2, so positions in the array carry no
                // shared meaning; this is also the last of these lists to keep "-i" and
                // "--ignore-version".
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
