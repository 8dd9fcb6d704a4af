using System;
using System.Windows;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Scripts;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Script
{
    /// <summary>
    /// Lists a job's custom scripts; editing one is left to the host through ClickEditScript, which
    /// carries the script's view and its model.
    /// </summary>
    public partial class JobCustomScriptsControl : System.Windows.Controls.UserControl
    {
        public JobCustomScriptsControl()
        {
            InitializeComponent();
        }

        public event EventHandler<Action2EventArgs<JobScriptViewControl, ScriptInfoModel>> ClickEditScript;

        private void EditScriptButton_OnClick(object sender, RoutedEventArgs e)
        {
            if ((sender as FrameworkElement)?.Tag is JobScriptViewControl view && view.DataContext is ScriptInfoModel script)
                ClickEditScript?.Invoke(this, new Action2EventArgs<JobScriptViewControl, ScriptInfoModel>(view, script));
        }
    }
}
