using System.Windows;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Edits a job's custom script (its DataContext, a ScriptInfoModel).
    /// </summary>
    public partial class JobScriptWindow : Window
    {
        public JobScriptWindow()
        {
            InitializeComponent();
        }

        private void OkButton_OnClick(object sender, RoutedEventArgs e)
        {
            DialogResult = true;
        }
    }
}
