using System;
using System.Linq;
using System.Windows;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using Net.Tortevik.SQLBackupAndFTP.Form;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Common
{
    /// <summary>
    /// Shows the server connection of a job (its DataContext, an IWithJobCredentials) and lets the
    /// user pick another one of the saved connections; saving the choice is left to the host.
    /// </summary>
    public partial class JobServerConnectionControl : System.Windows.Controls.UserControl
    {
        public JobServerConnectionControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Raised with the selection dialog before it is shown.
        /// </summary>
        public event EventHandler<Action1EventArgs<Window>> DialogCreated;

        /// <summary>
        /// Raised after the selection dialog closed: its result, the job and the chosen connection
        /// (null when none was chosen).
        /// </summary>
        public event EventHandler<Action3EventArgs<bool?, IWithJobCredentials, CredentialsShortItemModel>> ServerConnectionSelected;

        private void SelectServerConnectionButton_OnClick(object sender, RoutedEventArgs e)
        {
            try
            {
                var credentials = AppModel.Instance.AppController.ChannelHandler
                    .RunF(service => service.GetAllJobShortCredentials())
                    .Select(x => new CredentialsShortItemModel(x))
                    .ToList();
                var dialog = new ServerConnectionWindow
                {
                    Owner = Window.GetWindow(this),
                    DataContext = credentials
                };
                DialogCreated?.Invoke(this, new Action1EventArgs<Window>(dialog));

                var result = dialog.ShowDialog();
                ServerConnectionSelected?.Invoke(this,
                    new Action3EventArgs<bool?, IWithJobCredentials, CredentialsShortItemModel>(
                        result, DataContext as IWithJobCredentials, dialog.SelectedCredentials));
            }
            catch (Exception ex)
            {
                App.ShowErrorMessage(ex);
            }
        }
    }
}
