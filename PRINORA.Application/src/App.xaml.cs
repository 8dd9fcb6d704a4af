using System;
using System.Diagnostics;
using System.Linq;
using System.Windows;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.SqlBak.Provider.Context.ProductInfo;
using NLog;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.SQLBackupAndFTP
{
    /// <summary>
    /// The desktop application of the backup tool: connects the model to the backup service and
    /// shows the main window.
    /// </summary>
    public partial class App : Application
    {
        private void App_OnStartup(object sender, StartupEventArgs e)
        {
            // An error a command reports on the UI thread is shown instead of ending the app.
            DispatcherUnhandledException += (o, args) =>
            {
                ShowErrorMessage(args.Exception);
                args.Handled = true;
            };

            // The model's controller opens the channel to the service on this first call; a service
            // that cannot be reached is reported, and the window still opens (the channel is opened
            // again on the next call).
            try
            {
                AppModel.Instance.AppController.ChannelHandler.RunF(service => service.Ping());
            }
            catch (Exception ex)
            {
                ShowErrorMessage(ex);
            }

            MainWindow = new MainWindow();
            MainWindow.Show();
        }

        /// <summary>
        /// Shows an error to the user, on the UI thread whatever thread reports it; an aggregate
        /// exception of a task shows the errors it holds.
        /// </summary>
        public static void ShowErrorMessage(Exception exception)
        {
            Log.Error(exception, nameof(ShowErrorMessage));
            var message = exception is AggregateException aggregate
                ? string.Join(Environment.NewLine, aggregate.Flatten().InnerExceptions.Select(x => x.Message))
                : exception.Message;

            var dispatcher = Current?.Dispatcher;
            if (dispatcher == null)
                return;
            dispatcher.BeginInvoke(new Action(() =>
            {
                var owner = Current.MainWindow;
                var caption = ProductProvider.ProductInfo.ProductName;
                if (owner != null && owner.IsVisible)
                    MessageBox.Show(owner, message, caption, MessageBoxButton.OK, MessageBoxImage.Error);
                else
                    MessageBox.Show(message, caption, MessageBoxButton.OK, MessageBoxImage.Error);
            }));
        }

        /// <summary>
        /// Opens a web page in the user's browser, with the query <paramref name="utm"/> added to
        /// the page's own query.
        /// </summary>
        public static void OpenPage(Uri uri, string utm)
        {
            try
            {
                var builder = new UriBuilder(uri);
                if (!string.IsNullOrEmpty(utm))
                {
                    var query = builder.Query.TrimStart('?');
                    builder.Query = string.IsNullOrEmpty(query) ? utm : query + "&" + utm;
                }
                using (Process.Start(new ProcessStartInfo(builder.Uri.AbsoluteUri) { UseShellExecute = true }))
                {
                }
            }
            catch (Exception ex)
            {
                ShowErrorMessage(ex);
            }
        }

        private static Logger Log => LogManager.GetCurrentClassLogger();
    }
}
