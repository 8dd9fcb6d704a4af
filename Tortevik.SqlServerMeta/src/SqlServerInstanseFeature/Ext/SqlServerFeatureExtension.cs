/*
 * Maps an export type to the file extension its output uses.
 */
using Tortevik.SqlServerMeta.ServerFeature;

namespace Tortevik.SqlServerMeta.SqlServerInstanseFeature.Ext
{
    public static class SqlServerFeatureExtension
    {
       public static  string GetExtenstion(this SqlServerExportType sqlServerExportType)
        {
            switch (sqlServerExportType)
            {
                case SqlServerExportType.Dacpac:
                    return CloudSqlServerFeatures.DacpacAzureFileExtension;
                // Bacpac and any unlisted value both give .bacpac, so a new export type gets that
                // extension unless it has its own case.
                case SqlServerExportType.Bacpac:
                default:
                    return CloudSqlServerFeatures.BackupAzureFileExtension;
            }
        }
    }
}
