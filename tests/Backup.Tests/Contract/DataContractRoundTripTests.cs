/*
 * Serializes contract objects with DataContractSerializer and reads them back while declaring only
 * a base type. This checks that derived job settings, credentials, backup options, destinations
 * and connection responses come back as their own types with their fields intact. ResponseInfo is
 * checked both ways. Built from an exception, it reports failure and joins the messages of the
 * exception chain. Built from a value, it reports success with no error. The type argument given
 * to RoundTrip decides the declared type the serializer is built for.
 */
using System;
using System.IO;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.ConnectionResponse;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.DataContract.Destination;
using PRINORA.Channel.Contract.DataContract.Destination.Ftp;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;
using PRINORA.Channel.Contract.DataContract.Restore;
using Tortevik.SqlServerMeta;
using Xunit;

namespace Backup.Tests.Contract
{
    public class DataContractRoundTripTests
    {
        /// <summary>
        /// The serializer is built for the declared T, not the object's runtime type. A derived
        /// instance therefore survives only if the contract lists it as a known type; otherwise
        /// WriteObject throws SerializationException.
        /// </summary>
        internal static T RoundTrip<T>(T value)
        {
            var serializer = new DataContractSerializer(typeof(T));
            using (var stream = new MemoryStream())
            {
                serializer.WriteObject(stream, value);
                // ReadObject starts at the current position, which after writing is the end, so
                // the stream is rewound first.
                stream.Position = 0;
                return (T)serializer.ReadObject(stream);
            }
        }

        [Fact]
        public void JobSettingsTravelAsTheirBaseType()
        {
            // The array is declared as BaseJobSettingsInfo[], so each element must be written with
            // its own type recorded and come back as the same subclass.
            BaseJobSettingsInfo[] settings =
            {
                new JobSettingInfo
                {
                    JobId = 4, JobType = JobType.Backup, JobName = "nightly", JobStatus = JobStatus.Running,
                    SystemCredentialsInfo = new SystemCredentialsInfo { LogOnType = LogOnType.Batch, DomainName = "CORP", UserName = "bob" }
                },
                new RestoreJobSettingsInfo
                {
                    JobType = JobType.Restore,
                    RestoreJobInfo = new RestoreJobInfo { RestoreOpperationType = RestoreOperationType.RestoreSingleBackup }
                }
            };

            // T is inferred as BaseJobSettingsInfo[] from the variable's type.
            BaseJobSettingsInfo[] read = RoundTrip(settings);

            var backup = Assert.IsType<JobSettingInfo>(read[0]);
            Assert.Equal(4, backup.JobId);
            Assert.Equal(JobStatus.Running, backup.JobStatus);
            Assert.Equal(LogOnType.Batch, backup.SystemCredentialsInfo.LogOnType);
            // GetFullUserName is expected to join domain and user with a backslash after the round
            // trip.
            Assert.Equal("CORP\\bob", backup.SystemCredentialsInfo.GetFullUserName());
            var restore = Assert.IsType<RestoreJobSettingsInfo>(read[1]);
            Assert.Equal(RestoreOperationType.RestoreSingleBackup, restore.RestoreJobInfo.RestoreOpperationType);
        }

        [Fact]
        public void CredentialsOptionsAndDestinationsTravelAsTheirBaseTypes()
        {
            // The explicit type argument makes CredentialsShortInfo the declared type while a
            // PostgreSqlCredentialsInfo is written.
            CredentialsShortInfo credentials = RoundTrip<CredentialsShortInfo>(new PostgreSqlCredentialsInfo
            {
                ServerType = ServerType.PostgreSql, ServerName = "127.0.0.1", Port = 5432,
                SslMode = SslMode.Require, PasswordSetterType = PostgresqlPasswordSetterType.PasswordFile
            });
            var pg = Assert.IsType<PostgreSqlCredentialsInfo>(credentials);
            Assert.Equal(ServerType.PostgreSql, pg.ServerType);
            Assert.Equal(SslMode.Require, pg.SslMode);

            BaseBackupOptionInfo options = RoundTrip<BaseBackupOptionInfo>(new LocalSqlBackupOptionsInfo
            {
                CompressionInfo = new MsSqlNativeCompressionInfo { IsCompressed = true },
                BrokenChainBehavior = BrokenChainBehavior.Fail
            });
            var sql = Assert.IsType<LocalSqlBackupOptionsInfo>(options);
            Assert.True(sql.CompressionInfo.IsCompressed);
            Assert.Equal(BrokenChainBehavior.Fail, sql.BrokenChainBehavior);

            BaseJobDestintionInfo destination = RoundTrip<BaseJobDestintionInfo>(new JobDestinationFtpInfo
            {
                DestinationId = 2,
                FtpDestinationSettingsInfo = new FtpDestinationSettingsInfo { HostName = "127.0.0.1" }
            });
            // The test expects ConfigurationName to equal the host name set in the FTP settings.
            Assert.Equal("127.0.0.1", Assert.IsType<JobDestinationFtpInfo>(destination).ConfigurationName);
        }

        [Fact]
        public void SqlConnectionResponseCarriesTheCompressionDefault()
        {
            // CompressionDefaultType pairs a compression info with a defined flag. The wasDefined
            // and compression checks show both members survive serialization.
            ConnectionResponseInfo response = RoundTrip<ConnectionResponseInfo>(new SqlConnectionResponseInfo
            {
                CompressionDefaultType = (new MsSqlNativeCompressionInfo { IsCompressed = true }, true),
                SqlServerVersion = SqlServerVersion.SqlServer2019
            });

            var sql = Assert.IsType<SqlConnectionResponseInfo>(response);
            Assert.True(sql.CompressionDefaultType.wasDefined);
            Assert.True(sql.CompressionDefaultType.compression.IsCompressed);
            Assert.Equal(SqlServerVersion.SqlServer2019, sql.SqlServerVersion);
        }

        [Fact]
        public void ResponseWithAnErrorCarriesTheMessagesOfTheChain()
        {
            var error = new InvalidOperationException("Backup failed", new IOException("Disk full"));

            // The error response is round-tripped as well, so the joined message below is what the
            // receiving side reads.
            ResponseInfo<int> read = RoundTrip(new ResponseInfo<int>(error));

            Assert.False(read.IsSuccess);
            // The outer and inner exception messages are joined with " > ", outer first: Backup
            // failed, then Disk full.
            Assert.Equal("Backup failed > Disk full", read.Error.Message);
            // SetError on an empty response gives the same message. Splitting on the marker and
            // trimming leaves the outer message as the first part.
            Assert.Equal("Backup failed", new ResponseInfo<string>().SetError(error).Error.Message.Split('>')[0].Trim());
        }

        [Fact]
        public void ResponseWithAValueIsASuccess()
        {
            // A response built from a value must read back with IsSuccess true and Error null.
            ResponseInfo<JobShortInfo[]> read = RoundTrip(new ResponseInfo<JobShortInfo[]>(new[] { new JobShortInfo { JobId = 1, JobType = JobType.Maintenance } }));

            Assert.True(read.IsSuccess);
            Assert.Null(read.Error);
            Assert.Equal(JobType.Maintenance, read.Value[0].JobType);
        }
    }
}
