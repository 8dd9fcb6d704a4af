/*
 * PostgreSQL constants: an SQL-comment script marker and the default database name.
 */
namespace Tortevik.SqlServerMeta.Defs
{
    public static class PostgreSqlServerDefs
    {
        public const string SelectDatabaseScriptCommand = "--@psql /c";
        public const string DefaultDbName = "postgres";
    }
}
