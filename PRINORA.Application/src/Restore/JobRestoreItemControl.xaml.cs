/*
 * Lets a single-object restore job edit its renaming options in a modal dialog that works on a
 * clone, and reports each close of that dialog through an event. Only on OK are the renaming flag
 * and new name written back to the job's model.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreSingle;
using Net.Tortevik.SQLBackupAndFTP.Form.SimpleForm;


namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Restore;

/// <summary>
///     Interaction logic for JobRestoreItemControl.xaml
/// </summary>
public partial class JobRestoreItemControl
{
    public JobRestoreItemControl()
    {
        InitializeComponent();
    }

    /// <summary>
    /// Argument1 is the dialog result (true, false or null); Argument2 is the job's own
    /// single-restore model, not the clone.
    /// </summary>
    public event EventHandler<Action2EventArgs<bool?, IObjectRestoreWithRenaming>> AdvancedSettingsDialogClosed;

    private void RaiseAdvancedSettingsDialogClosed(bool? mr, IObjectRestoreWithRenaming model)
    {
        AdvancedSettingsDialogClosed?.Invoke(this, new Action2EventArgs<bool?, IObjectRestoreWithRenaming>(mr, model));
    }


    private void ItemAdvancedSettingsButton_OnClick(object sender, RoutedEventArgs e)
    {
        var item = (sender as Button)?.DataContext as RestoreJobSettingModel;

        if (item == null)
        {
            return;
        }

        var restoreSingleDataModel = item.JobInfo.RestoreSingleInfo;
        var clonedRestoreSingleDataModel = restoreSingleDataModel.Clone() as RestoreSingleDataModel;

        var rss = new RestoreItemAdvancedSettingsForm
        {
            Owner = Window.GetWindow(this),
            DataContext = clonedRestoreSingleDataModel
        };

        var mr = rss.ShowDialog();
        if (mr == true)
        {
            restoreSingleDataModel.IsUseRenaming = clonedRestoreSingleDataModel.IsUseRenaming;
            restoreSingleDataModel.RenameTo = clonedRestoreSingleDataModel.RenameTo;
        }

        // Raised after OK and cancel alike, so handlers must check the result before acting on it.
        RaiseAdvancedSettingsDialogClosed(mr, restoreSingleDataModel);
    }
}
