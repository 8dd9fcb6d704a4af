using System.Windows;
using System.Windows.Controls;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Lists the objects of one backup (its DataContext, a RestoreObjectsModel) and restores them,
    /// each under the name or to the folder given in its row, showing the progress.
    /// </summary>
    public partial class RestoreObjectsWindow : BackupObjectsWindow
    {
        public RestoreObjectsWindow()
        {
            InitializeComponent();
        }

        /// <summary>
        /// A PasswordBox does not bind: the archive password goes to the row's item here.
        /// </summary>
        private void PasswordBox_OnPasswordChanged(object sender, RoutedEventArgs e)
        {
            if (sender is PasswordBox box && box.DataContext is BackupObjectItemModel item)
                item.Password = box.Password;
        }
    }
}
