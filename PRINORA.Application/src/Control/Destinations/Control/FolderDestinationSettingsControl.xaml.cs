using System.Windows;
using Net.Tortevik.PRINORA.Context.Model.Destination;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Destinations.Control
{
    /// <summary>
    /// Settings of a local or network folder destination (a FolderJobDestinationInfoModel); the
    /// job's own subfolder is the JobDestinationSettings section.
    /// </summary>
    public partial class FolderDestinationSettingsControl : System.Windows.Controls.UserControl, IWithJobDestinationSettingControl
    {
        public FolderDestinationSettingsControl()
        {
            InitializeComponent();
        }

        public FrameworkElement JobDestinationSettings => JobDestinationSettingsPanel;

        private void FolderDestinationSettingsControl_OnDataContextChanged(object sender, DependencyPropertyChangedEventArgs e)
        {
            // A PasswordBox does not bind: the password is shown from and written to the model here.
            PasswordBox.Password = (e.NewValue as FolderJobDestinationInfoModel)?.Password ?? string.Empty;
        }

        private void PasswordBox_OnPasswordChanged(object sender, RoutedEventArgs e)
        {
            if (DataContext is FolderJobDestinationInfoModel model)
                model.Password = PasswordBox.Password;
        }
    }
}
