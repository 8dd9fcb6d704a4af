/*
 * Holds the fixed set of pg_dump option strings counted as supported for PostgreSQL 9.2; the
 * classes for later versions answer the same property with their own arrays.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions
{
    /// <summary>
    /// Has no fields, so every instance returns equal contents and instances are interchangeable.
    /// </summary>
    public class SupportedParametersFor92: IPgDumpVersionFeature
    {
        /// <summary>
        /// Entries are bare option names, with short and long spellings as separate strings such as
        /// "-f" and "--file"; option values are absent, so "-F" stands alone.
        /// </summary>
        public string[] SupportedParameters
        {
            get
            {
                // A new array is built on each read, so a caller that edits its copy leaves later
                // reads unchanged; unlike the 9.3 to 9.6 lists, this one has no "-Fc", "-j",
                // "--jobs", "-d" or "--dbname", but it keeps "-i" and "--ignore-version".
                return new string[]
                {
                    "-a",
                    "--data-only",
                    "-b",
                    "--blobs",
                    "--schema",
                    "--table",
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
                    "--schema-only",
                    "-S",
                    "--superuser",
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
                    "--disable-triggers",
                    "--exclude-table-data",
                    "--inserts",
                    "--lock-wait-timeout",
                    "--no-security-labels",
                    "--no-tablespaces",
                    "--no-unlogged-table-data",
                    "--quote-all-identifiers",
                    "--section",
                    "--serializable-deferrable",
                    "-?",
                    "--help",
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
