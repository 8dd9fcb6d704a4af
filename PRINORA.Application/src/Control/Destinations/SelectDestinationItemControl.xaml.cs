namespace Net.Tortevik.SQLBackupAndFTP.Control.Destinations
{
    /// <summary>
    /// Shows the destination a job's backups are read from (the job's JobDestinationItemModel).
    /// </summary>
    public partial class SelectDestinationItemControl : System.Windows.Controls.UserControl
    {
        public SelectDestinationItemControl()
        {
            InitializeComponent();
        }
    }
}
