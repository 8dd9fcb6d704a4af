using System.Windows;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Lets the user choose one of the saved server connections (its DataContext, a list of
    /// CredentialsShortItemModel).
    /// </summary>
    public partial class ServerConnectionWindow : Window
    {
        public ServerConnectionWindow()
        {
            InitializeComponent();
        }

        public CredentialsShortItemModel SelectedCredentials => CredentialsListBox.SelectedItem as CredentialsShortItemModel;

        private void OkButton_OnClick(object sender, RoutedEventArgs e)
        {
            if (SelectedCredentials != null)
                DialogResult = true;
        }
    }
}
