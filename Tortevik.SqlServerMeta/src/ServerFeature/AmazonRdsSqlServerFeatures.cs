/*
 * Describes an Amazon RDS SQL Server target that inherits the cloud backup rules, cannot create
 * snapshots and prefers dacpac export.
 */
using Tortevik.SqlServerMeta.SqlServerInstanseFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class AmazonRdsSqlServerFeatures : CloudSqlServerFeatures, ISqlServerEngineFeatures
    {
        public bool CanCreateSnapshot => false;

        public SqlServerExportType PreferExportType => SqlServerExportType.Dacpac;
    }
}
