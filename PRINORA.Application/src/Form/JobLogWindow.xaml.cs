using System.Windows;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Shows the detailed log of one run of a job.
    /// </summary>
    public partial class JobLogWindow : Window
    {
        public JobLogWindow(JobLogDetailsModel model)
        {
            InitializeComponent();
            DataContext = model;
        }
    }
}
