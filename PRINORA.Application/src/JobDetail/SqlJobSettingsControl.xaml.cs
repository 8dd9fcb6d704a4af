/*
 * Opens an edit dialog for a job script picked in the custom scripts list, working on a clone so
 * that cancelling leaves the shown script untouched.
 */
using System.Windows;
using System.Windows.Controls;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Scripts;
using Net.Tortevik.SQLBackupAndFTP.Control.Script;
using Net.Tortevik.SQLBackupAndFTP.Form;


namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.JobDetail;

/// <summary>
///     Interaction logic for SqlJobSettingsControl.xaml
/// </summary>
public partial class SqlJobSettingsControl : UserControl
{
    public SqlJobSettingsControl()
    {
        InitializeComponent();
    }

    private void JobCustomScriptsControl_OnClickEditScript(object sender,
        Action2EventArgs<JobScriptViewControl, ScriptInfoModel> e)
    {
        // The dialog edits a copy; on OK the copy replaces the script view's DataContext instead
        // of being copied back field by field.
        var scriptInfoModel = e.Argument2.Clone() as ScriptInfoModel;
        var jss = new JobScriptWindow
        {
            Owner = Window.GetWindow(this),
            DataContext = scriptInfoModel
        };

        if (jss.ShowDialog() == true)
        {
            e.Argument1.DataContext = scriptInfoModel;
        }
    }
}
