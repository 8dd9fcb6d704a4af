namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Lists the files of one backup (its DataContext, a DownloadObjectsModel) and downloads them,
    /// showing each download's progress.
    /// </summary>
    public partial class DownloadObjectsWindow : BackupObjectsWindow
    {
        public DownloadObjectsWindow()
        {
            InitializeComponent();
        }
    }
}
