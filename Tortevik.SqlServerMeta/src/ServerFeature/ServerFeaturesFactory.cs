/*
 * Turns a ServerType value into the matching feature object, and enumerates feature objects for
 * every defined type. GetAllServerFeatureses reads the enum values and passes each one through
 * GetServerFeatures, so the two agree only while the switch has a case for every value except
 * Undefined. Each call creates new objects.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public static class ServerFeaturesFactory
    {
        /// <summary>
        /// Every ServerType except Undefined needs a case here. An unhandled value throws
        /// InvalidOperationException.
        /// </summary>
        public static ISqlServerFeatures GetServerFeatures(ServerType serverType)
        {
            switch (serverType)
            {
                // The local server maps to the only class with differential and log backups.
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
                default:
                    throw new InvalidOperationException($"Server type is not supported: \"{serverType}\"");
            }
        }

        public static IEnumerable<ISqlServerFeatures> GetAllServerFeatureses()
        {
            // Undefined is skipped because GetServerFeatures has no case for it and would throw.
            var values = Enum.GetValues(typeof(ServerType))
                            .Cast<ServerType>()
                .Where(x => x != ServerType.Undefined);
            foreach (var serverType in values)
            {
                // Enumeration is lazy, so a ServerType without a case throws only when it is
                // reached, after the earlier items have already been yielded.
                yield return GetServerFeatures(serverType);
            }
        }
    }
}
