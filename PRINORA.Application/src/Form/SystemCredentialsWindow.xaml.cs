using System.Windows;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Edits the Windows account a job runs its system tasks under (its DataContext, a
    /// SystemCredentialsModel).
    /// </summary>
    public partial class SystemCredentialsWindow : Window
    {
        public SystemCredentialsWindow()
        {
            InitializeComponent();
            // A PasswordBox does not bind: the password is shown from and written to the model here.
            DataContextChanged += (sender, e) =>
                PasswordBox.Password = (e.NewValue as SystemCredentialsModel)?.Password ?? string.Empty;
        }

        private void OkButton_OnClick(object sender, RoutedEventArgs e)
        {
            if (DataContext is SystemCredentialsModel model)
                model.Password = PasswordBox.Password;
            DialogResult = true;
        }
    }
}
