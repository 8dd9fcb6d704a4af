using Net.Tortevik.PRINORA.Context.Model.Job.Common;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// The app's one model: its settings, its controller (channel and job events) and the settings
    /// shared by all jobs, loaded from the service on first use.
    /// </summary>
    public class AppModel
    {
        private static readonly object SyncRoot = new object();
        private static AppModel _instance;
        private JobCommonSettingsModel _jobCommonSettings;

        private AppModel()
        {
            Settings = new AppSettings();
            AppController = new AppController(Settings);
        }

        public static AppModel Instance
        {
            get
            {
                lock (SyncRoot)
                    return _instance ?? (_instance = new AppModel());
            }
        }

        public AppSettings Settings { get; }

        public AppController AppController { get; }

        public JobCommonSettingsModel JobCommonSettings
        {
            get
            {
                lock (SyncRoot)
                {
                    if (_jobCommonSettings == null)
                    {
                        _jobCommonSettings = new JobCommonSettingsModel(
                            AppController.ChannelHandler.RunF(s => s.GetJobCommonInfo()));
                    }
                    return _jobCommonSettings;
                }
            }
        }
    }
}
