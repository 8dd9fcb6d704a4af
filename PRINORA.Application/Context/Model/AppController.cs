using Net.Tortevik.PRINORA.Context.Model.Job.Controllers;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// Holds the channel to the backup service and the controller of job events that the
    /// service's callback feeds.
    /// </summary>
    public class AppController
    {
        public AppController(AppSettings settings)
        {
            JobsController = new JobsController();
            ChannelHandler = new ChannelHandler(settings, new ServiceCallback(JobsController));
        }

        public JobsController JobsController { get; }

        public ChannelHandler ChannelHandler { get; }
    }
}
