/*
 * Manages the rows of a restore job: adding and removing rows, editing a row's renaming options
 * through a cloned dialog model, and keeping each row's restore point in step with the database
 * chosen in its combo box. Changes go to RestoreItems or to row models reached through the
 * control's or the sender's DataContext, and nothing happens when those are not of the expected
 * type.
 */
using System.Windows;
using System.Windows.Controls;
using System.Linq;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.RestoreItems;
using Net.Tortevik.SQLBackupAndFTP.Form.SimpleForm;


namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Restore;

/// <summary>
///     Interaction logic for JobRestoreItemsControl.xaml
/// </summary>
public partial class JobRestoreItemsControl
{
    public JobRestoreItemsControl()
    {
        InitializeComponent();
    }

    /// <summary>
    /// Updates the row's restore point when another database is chosen, keeping the same
    /// timestamp when the new database has a point for it.
    /// </summary>
    private void DbNameComboBox_SelectionChanged(object sender, SelectionChangedEventArgs e)
    {
        var restoreItem = (sender as FrameworkElement).DataContext as RestoreObjectItemDbModel;
        if (restoreItem == null)
        {
            return;
        }

        var oldItem = e.RemovedItems.Cast<RestoreObjectSourceModel>().FirstOrDefault();
        var newItem = e.AddedItems.Cast<RestoreObjectSourceModel>().FirstOrDefault();
        // Reselecting the same entry, clearing the selection, or the first selection of a row that
        // already has a restore point (a loaded job's row) keeps the current state.
        if (newItem == oldItem || newItem == null || oldItem == null && restoreItem.RestoreObjectPoint != null)
        {
            return;
        }

        var currentRestorePoint = restoreItem.RestoreObjectPoint;
        // Finds the source object named like the new selection and takes its point with the
        // current point's timestamp; null when there was no previous selection, no current point,
        // no such object or no matching timestamp.
        var oldRestorePoint = oldItem == null || currentRestorePoint == null
            ? null
            : restoreItem.RestoreItemsModel.RestoreSource.RestoreObjects
                .FirstOrDefault(x => x.ObjectName == newItem.ObjectName)?
                .RestorePoints.FirstOrDefault(x => x.TimeStamp == currentRestorePoint.TimeStamp);

        // Otherwise falls back to the new object's point marked IsLast, or null if there is none;
        // e.g. moving from a point at 10:00 to a database with points 09:00 and 11:00 (last)
        // selects 11:00.
        restoreItem.RestoreObjectPoint =
            oldRestorePoint ??
            restoreItem.RestoreItemsModel.RestoreSource.RestoreObjects.Where(x => x.ObjectName == newItem.ObjectName)
                .FirstOrDefault()?
                .RestorePoints.Where(x => x.IsLast).FirstOrDefault();
    }

    private void ItemAdvancedSettingsButton_OnClick(object sender, RoutedEventArgs e)
    {
        var item = (sender as Button)?.DataContext as RestoreObjectItemDbModel;

        if (item == null)
        {
            return;
        }

        var itemClone = item.Clone() as RestoreObjectItemDbModel;

        var mr = new RestoreItemAdvancedSettingsForm
        {
            Owner = Window.GetWindow(this),
            DataContext = itemClone
        }.ShowDialog();

        if (mr != true)
        {
            return;
        }

        // Only the renaming flag and name are copied back; any other change made to the clone in
        // the dialog is dropped.
        item.IsUseRenaming = itemClone?.IsUseRenaming ?? false;
        item.RenameTo = itemClone?.RenameTo ?? string.Empty;
    }

    private void RemoveRestoreItemOnClick(object sender, RoutedEventArgs e)
    {
        var restoreItem = (sender as FrameworkElement).DataContext as RestoreObjectItemBaseModel;
        if (restoreItem == null)
        {
            return;
        }

        var job = DataContext as RestoreJobSettingModel;
        job?.JobInfo.RestoreItems.Remove(restoreItem);
    }

    private void AddRestoreItemOnClick(object sender, RoutedEventArgs e)
    {
        var job = DataContext as RestoreJobSettingModel;
        // Each new row is built with the job's info object.
        job?.JobInfo.RestoreItems.Add(new RestoreObjectItemDbModel(job.JobInfo));
    }
}
