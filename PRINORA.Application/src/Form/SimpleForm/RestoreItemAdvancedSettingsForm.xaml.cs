using System.Windows;

namespace Net.Tortevik.SQLBackupAndFTP.Form.SimpleForm
{
    /// <summary>
    /// Edits the renaming of a restore item (its DataContext): whether the object is restored under
    /// another name, and that name.
    /// </summary>
    public partial class RestoreItemAdvancedSettingsForm : Window
    {
        public RestoreItemAdvancedSettingsForm()
        {
            InitializeComponent();
        }

        private void OkButton_OnClick(object sender, RoutedEventArgs e)
        {
            DialogResult = true;
        }
    }
}
