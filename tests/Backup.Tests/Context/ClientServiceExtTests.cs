/*
 * Exercises the channel helpers RunF and RunV against a running backup service host. A successful
 * call returns the plain value. A failed response surfaces as InvalidOperationException carrying
 * the service's message. A channel whose host dies fails once and then works again on the next
 * call. The first two tests share the collection fixture's channel, while the third builds its own
 * host and ChannelHandler so that killing a host leaves the shared channel alone.
 */
using System;
using System.ServiceModel;
using BackupServiceStandIn;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.Job.Controllers;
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

            // The id from Subscribe goes straight back to Unsubscribe, so the subscription does
            // not outlive the test.
            var subscriptionId = channel.RunF(s => s.Subscribe());
            channel.RunV(s => s.Unsubscribe(subscriptionId));

            Assert.False(string.IsNullOrEmpty(subscriptionId));
            // With the explicit string type argument, the test expects RunF to unwrap the response
            // to the bare object name taken from the backup file name.
            Assert.Equal("Sales", channel.RunF<string>(s => s.CorrectBackupName("Sales_20240131_2300.bak.zip")));
        }

        [Fact]
        public void RunF_FailedResponse_ThrowsWithServiceMessage()
        {
            var ex = Assert.Throws<InvalidOperationException>(() => _fixture.Channel.RunF(s => s.DeleteJob(987654)));

            Assert.Equal("Job 987654 not found.", ex.Message);
        }

        [Fact]
        public void RunF_BrokenChannel_IsReopened()
        {
            using (var host = new BackupServiceHost())
            using (var channel = new ChannelHandler(
                new AppSettings { ServiceAddress = host.Address, SendTimeout = TimeSpan.FromSeconds(3) },
                new ServiceCallback(new JobsController())))
            {
                Assert.True(channel.RunF(s => s.Ping()));
                host.Kill();
                using (new BackupServiceHost(new Uri(host.Address).Port))
                {
                    // The first call after the restart hits the faulted channel and throws. The
                    // next call succeeds, which shows the handler reopens the channel after the
                    // fault.
                    Assert.Throws<CommunicationObjectFaultedException>(() => channel.RunF(s => s.Ping()));

                    Assert.True(channel.RunF(s => s.Ping()));
                }
            }
        }
    }
}
