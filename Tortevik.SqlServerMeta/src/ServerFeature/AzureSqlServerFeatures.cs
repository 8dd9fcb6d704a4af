/*
 * Describes an Azure SQL Server target that inherits the cloud backup rules, can create snapshots
 * and prefers bacpac export.
 */
using Tortevik.SqlServerMeta.SqlServerInstanseFeature;

namespace Tortevik.SqlServerMeta.ServerFeature
{
    public class AzureSqlServerFeatures : CloudSqlServerFeatures, ISqlServerEngineFeatures
    {
        public bool CanCreateSnapshot => true;
        public SqlServerExportType PreferExportType => SqlServerExportType.Bacpac;
    }
}
