using System;

using Tortevik.SqlServerMeta.ServerFeature;

namespace Tortevik.SqlServerMeta.SqlServerInstanseFeature
{
    /// <summary>
    /// Maps a server type to the engine-level features (snapshot and export options). Only the
    /// three SQL Server kinds listed here are handled.
    /// </summary>
    public static class SqlServerEngineFeatureFactory
    {
        /// <summary>
        /// Returns a new instance on every call. Local SQL Server, MySQL, phpMyAdmin and PostgreSQL
        /// have no engine features here, so they throw.
        /// </summary>
        public static ISqlServerEngineFeatures GetFeatures(ServerType serverType)
        {
            switch (serverType)
            {
                case ServerType.RemoteSqlServer:
                    return new RemoteMSSqlServerFeatures();
                case ServerType.AzureSqlServer:
                    return new AzureSqlServerFeatures();
                case ServerType.AmazonRdsSqlServer:
                    return new AmazonRdsSqlServerFeatures();
                // Covers Undefined and every non-SQL Server type. Adding a SQL Server kind to
                // ServerType needs a case here, or callers get this exception.
                default:
                    throw new InvalidOperationException($"SQL Server type is not supported: \"{serverType}\".");
            }
        }
    }
}
