namespace Net.Tortevik.SQLBackupAndFTP.Control.Script
{
    /// <summary>
    /// Shows one custom script of a job (its DataContext, a ScriptInfoModel).
    /// </summary>
    public partial class JobScriptViewControl : System.Windows.Controls.UserControl
    {
        public JobScriptViewControl()
        {
            InitializeComponent();
        }
    }
}
