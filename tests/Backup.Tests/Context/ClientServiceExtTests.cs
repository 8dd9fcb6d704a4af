using System;
using System.ServiceModel;
using PRINORA.Channel.Contract.Tools;
using Xunit;

namespace Backup.Tests.Context
{
    /// <summary>
    /// ClientServiceExt over the app's real channel to the service stand-in.
    /// </summary>
    [Collection(BackupServiceCollection.Name)]
    public class ClientServiceExtTests
    {
        private readonly BackupServiceFixture _fixture;

        public ClientServiceExtTests(BackupServiceFixture fixture)
        {
            _fixture = fixture;
        }

        [Fact]
        public void RunF_ReturnsPlainValueAndUnwrapsResponse()
        {
            var channel = _fixture.Channel;

            var subscriptionId = channel.RunF(s => s.Subscribe());
            channel.RunV(s => s.Unsubscribe(subscriptionId));

            Assert.False(string.IsNullOrEmpty(subscriptionId));
            Assert.Equal("Sales", channel.RunF<string>(s => s.CorrectBackupName("Sales_20240131_2300.bak.zip")));
        }

        [Fact]
        public void RunF_FailedResponse_ThrowsWithServiceMessage()
        {
            var ex = Assert.Throws<InvalidOperationException>(() => _fixture.Channel.RunF(s => s.DeleteJob(987654)));

            Assert.Equal("Job 987654 not found.", ex.Message);
        }

        [Fact]
        public void RunF_FaultedChannel_IsReopened()
        {
            var channel = _fixture.Channel;
            var faulted = channel.ClientService;
            // An operation the service does not carry fails on its side, which faults the session.
            Assert.ThrowsAny<FaultException>(() => channel.RunV(s => s.GetSqlSerevers()));
            FaultsWithin(faulted);

            Assert.Throws<CommunicationObjectFaultedException>(() => channel.RunF(s => faulted.Ping()));

            Assert.NotSame(faulted, channel.ClientService);
            Assert.True(channel.RunF(s => s.Ping()));
        }

        private static void FaultsWithin(PRINORA.Channel.Contract.OperationContract.IDesktopAppService service) =>
            BackupServiceFixture.WaitUntil(() => ((ICommunicationObject)service).State == CommunicationState.Faulted);
    }
}
