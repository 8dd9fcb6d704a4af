/*
 * Contract exposing the pg_dump command-line options that one PostgreSQL version accepts.
 */
namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql
{
    public interface IPgDumpVersionFeature
    {
        string[] SupportedParameters { get; }
    }
}
