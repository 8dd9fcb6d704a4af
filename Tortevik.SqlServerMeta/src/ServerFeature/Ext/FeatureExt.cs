/*
 * Picks the ISqlServerFeatures implementation for a ServerType, giving callers the backup kinds,
 * backup file extensions and default user of that server kind.
 */
using System;
using Tortevik.SqlServerMeta.ServerFeature.Postgresql;

namespace Tortevik.SqlServerMeta.ServerFeature.Ext
{
    public static class FeatureExt
    {
        /// <summary>
        /// Builds a new object on every call and caches nothing; as an extension method it is
        /// called as serverType.GetFeatures().
        /// </summary>
        public static ISqlServerFeatures GetFeatures(this ServerType serverType)
        {
            switch (serverType)
            {
                case ServerType.LocalSqlServer:
                    return new MSSqlServerFeatures();
                case ServerType.AzureSqlServer:
                    return new AzureSqlServerFeatures();
                case ServerType.AmazonRdsSqlServer:
                    return new AmazonRdsSqlServerFeatures();
                case ServerType.RemoteSqlServer:
                    return new RemoteMSSqlServerFeatures();
                case ServerType.MySqlServer:
                    return new MySqlServerFeatures();
                case ServerType.PhpMyAdminServer:
                    return new PhpMyAdminServerFeatures();
                case ServerType.PostgreSql:
                    return new PostgreSqlServerFeatures();
                // Undefined, and any other byte cast to ServerType that has no case here, ends in
                // this exception, so a new enum member needs its own case.
                default:
                    throw new InvalidOperationException(
                        $"Can't get database server features. Server type is not supported: {serverType}. " +
                        $"Converter: {typeof(FeatureExt)}");
            }
        }
    }
}
