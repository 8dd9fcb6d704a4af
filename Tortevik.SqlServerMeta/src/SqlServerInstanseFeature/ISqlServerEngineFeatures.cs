/*
 * Extends the general server features with snapshot support and a preferred export format: Bacpac,
 * Dacpac or Sql.
 */
namespace Tortevik.SqlServerMeta.SqlServerInstanseFeature
{
    public interface ISqlServerEngineFeatures : ServerFeature.ISqlServerFeatures
    {
        bool CanCreateSnapshot { get; }
        SqlServerExportType PreferExportType { get; }
    }

    public enum SqlServerExportType : byte
    {
        Bacpac = 0,

        Dacpac = 1,

        Sql = 2
    }
}
