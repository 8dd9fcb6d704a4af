using System;
using System.Configuration;

namespace Net.Tortevik.PRINORA.Context.Model
{
    /// <summary>
    /// The app's settings the model needs: where the backup service listens and the key passed
    /// with manual runs. Read from the app's configuration (appSettings ServiceAddress and
    /// ApplicationKey); the address may be changed before the channel is first used.
    /// </summary>
    public class AppSettings
    {
        public const string DefaultServiceAddress = "net.tcp://localhost:8733/DesktopAppService";

        public AppSettings()
        {
            ServiceAddress = ConfigurationManager.AppSettings["ServiceAddress"] ?? DefaultServiceAddress;
            ApplicationKey = ConfigurationManager.AppSettings["ApplicationKey"];
        }

        public string ServiceAddress { get; set; }

        public string ApplicationKey { get; set; }

        /// <summary>
        /// How long a call to the service may take before the channel counts as broken.
        /// </summary>
        public TimeSpan SendTimeout { get; set; } = TimeSpan.FromMinutes(1);
    }
}
