/*
 * Pins what each ServerType resolves to through the GetFeatures extension and through
 * ServerFeaturesFactory: the concrete features class, the backup file extensions, the default user
 * and the backup types. A second factory, SqlServerEngineFeatureFactory, is checked for three
 * ServerType values, covering snapshot support and the preferred export extension. Undefined,
 * values outside the enum, and kinds with no engine features are all expected to throw
 * InvalidOperationException.
 */
using System;
using System.Linq;
using Tortevik.SqlServerMeta;
using Tortevik.SqlServerMeta.ServerFeature;
using Tortevik.SqlServerMeta.ServerFeature.Ext;
using Tortevik.SqlServerMeta.SqlServerInstanseFeature;
using Tortevik.SqlServerMeta.SqlServerInstanseFeature.Ext;
using Xunit;

namespace Backup.Tests.SqlServerMeta
{
    public class ServerFeaturesTests
    {
        /// <summary>
        /// Each row gives the expected features class, the first database backup extension and the
        /// default user. A null user means the type is expected to have no default user.
        /// </summary>
        [Theory]
        [InlineData(ServerType.LocalSqlServer, typeof(MSSqlServerFeatures), ".bak", null)]
        [InlineData(ServerType.AzureSqlServer, typeof(AzureSqlServerFeatures), ".bacpac", null)]
        [InlineData(ServerType.AmazonRdsSqlServer, typeof(AmazonRdsSqlServerFeatures), ".bacpac", null)]
        [InlineData(ServerType.RemoteSqlServer, typeof(RemoteMSSqlServerFeatures), ".sql", "sa")]
        [InlineData(ServerType.MySqlServer, typeof(MySqlServerFeatures), ".sql", "root")]
        [InlineData(ServerType.PhpMyAdminServer, typeof(PhpMyAdminServerFeatures), ".sql", "root")]
        [InlineData(ServerType.PostgreSql, typeof(PostgreSqlServerFeatures), ".sql", "Postgres")]
        public void EachServerTypeHasItsFeatures(ServerType serverType, Type featuresType, string databaseExtension, string defaultUser)
        {
            ISqlServerFeatures features = serverType.GetFeatures();

            Assert.IsType(featuresType, features);
            // The extension method and the factory are expected to agree on the concrete type.
            Assert.IsType(featuresType, ServerFeaturesFactory.GetServerFeatures(serverType));
            Assert.Equal(databaseExtension, features.GetDatabaseBackupFileExtensions().First());
            Assert.Equal(defaultUser, features.DefaultUser);
            // Whatever its database extension, every server type is expected to list .7z among its
            // backup file extensions.
            Assert.Contains(".7z", features.GetBackupFileExtensions());
        }

        [Fact]
        public void OnlyLocalSqlServerHasDifferentialAndLogBackups()
        {
            Assert.Equal(new[] { BackupType.Full, BackupType.Diff, BackupType.TranLog }, ServerType.LocalSqlServer.GetFeatures().AvailableBackupTypes);
            // Everything except MSSqlServerFeatures must offer exactly Full. The is test would
            // also leave out any class derived from MSSqlServerFeatures.
            Assert.All(ServerFeaturesFactory.GetAllServerFeatureses().Where(f => !(f is MSSqlServerFeatures)),
                f => Assert.Equal(new[] { BackupType.Full }, f.AvailableBackupTypes));
        }

        [Fact]
        public void GetAllServerFeaturesesSkipsUndefined()
        {
            // Only the Undefined member is expected to be skipped, giving one features object for
            // each other enum member.
            Assert.Equal(Enum.GetValues(typeof(ServerType)).Length - 1, ServerFeaturesFactory.GetAllServerFeatureses().Count());
        }

        [Fact]
        public void UndefinedHasNoFeatures()
        {
            Assert.Throws<InvalidOperationException>(() => ServerType.Undefined.GetFeatures());
            Assert.Throws<InvalidOperationException>(() => ServerFeaturesFactory.GetServerFeatures(ServerType.Undefined));
            // A cast integer that names no enum member is expected to throw the same exception
            // type as Undefined.
            Assert.Throws<InvalidOperationException>(() => ((ServerType)200).GetFeatures());
        }

        /// <summary>
        /// Of these three rows, only AzureSqlServer is expected to create snapshots, and only
        /// AmazonRdsSqlServer to prefer a .dacpac export.
        /// </summary>
        [Theory]
        [InlineData(ServerType.RemoteSqlServer, false, ".bacpac")]
        [InlineData(ServerType.AzureSqlServer, true, ".bacpac")]
        [InlineData(ServerType.AmazonRdsSqlServer, false, ".dacpac")]
        public void SqlServerEngineFeaturesAndExportExtension(ServerType serverType, bool canCreateSnapshot, string exportExtension)
        {
            ISqlServerEngineFeatures features = SqlServerEngineFeatureFactory.GetFeatures(serverType);

            Assert.Equal(canCreateSnapshot, features.CanCreateSnapshot);
            Assert.Equal(exportExtension, features.PreferExportType.GetExtenstion());
        }

        [Fact]
        public void EngineFeaturesExistOnlyForTheScriptedSqlServerKinds()
        {
            // LocalSqlServer has backup features but no engine features, so the two factories
            // cover different sets of server types.
            Assert.Throws<InvalidOperationException>(() => SqlServerEngineFeatureFactory.GetFeatures(ServerType.LocalSqlServer));
            Assert.Throws<InvalidOperationException>(() => SqlServerEngineFeatureFactory.GetFeatures(ServerType.PostgreSql));
            Assert.Equal(".bacpac", SqlServerExportType.Sql.GetExtenstion());
        }
    }
}
