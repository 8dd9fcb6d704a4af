/*
 * Handles the per-row buttons of a list of job execution log entries, each row bound to a
 * JobExecLogItemModel. The log button builds a JobLogDetailsModel from the row's job and execution
 * ids and opens a JobLogWindow through this control's static window manager. Download and restore
 * reuse the static managers of BackupJobLogControl and pass the row's ExecId as the backup id. A
 * checkbox-driven "more" button opens and closes a context menu for the row.
 */
namespace Net.Tortevik.SQLBackupAndFTP.Control.Job {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;

    using Net.Tortevik.PRINORA.Context.Model.Job;
    using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
    using Net.Tortevik.SQLBackupAndFTP.Control.Common;
    using Net.Tortevik.SQLBackupAndFTP.Form;

    public partial class JobExecLogItemsControl : UserControl {
        /// <summary>
        /// Static, so all instances share it; JobLogWindowsController creates it lazily.
        /// </summary>
        private static WindowManager<JobLogWindow> _jobLogWindowsController;

        public JobExecLogItemsControl() {
            this.InitializeComponent();
        }

        private void ShowJobExecLogWindow(JobLogDetailsModel model) {
            // Keyed by the model's BackupId; the factory passes the model to the window's
            // constructor.
            JobLogWindowsController.OpenWinow(model.BackupId, () => new JobLogWindow(model));
        }

        private void ShowJobExecDownloadWindow(long backupId) {
            BackupJobLogControl.DownloadWindowsController.OpenWinow(
                backupId,
                () =>
                    new DownloadObjectsWindow
                        {
                            Owner = Window.GetWindow(this),
                            DataContext = new DownloadObjectsModel(backupId)
                        }
            );
        }

        private void ShowJobExecRestoreWindow(long backupId) {
            BackupJobLogControl.RestoreWindowsController.OpenWinow(
                backupId,
                () =>
                    new RestoreObjectsWindow
                        {
                            Owner = Window.GetWindow(this),
                            DataContext = new RestoreObjectsModel(backupId)
                        }
            );
        }

        private void JobLogItemButton_OnClick(object sender, RoutedEventArgs e) {
            // The row's data comes from the clicked element's DataContext; any other data context
            // is ignored.
            if (((FrameworkElement)sender).DataContext is JobExecLogItemModel item) {
                var model = new JobLogDetailsModel(item.JobId, item.ExecId);
                this.ShowJobExecLogWindow(model);
            }
        }

        private void DownloadItemButton_OnClick(object sender, RoutedEventArgs e) {
            // The row's ExecId serves as the backup id for the download window.
            var item = (sender as FrameworkElement)?.DataContext as JobExecLogItemModel;
            this.ShowJobExecDownloadWindow(item.ExecId);
        }

        private void RestoreItemButton_OnClick(object sender, RoutedEventArgs e) {
            var item = (sender as FrameworkElement)?.DataContext as JobExecLogItemModel;
            this.ShowJobExecRestoreWindow(item.ExecId);
        }

        public static WindowManager<JobLogWindow> JobLogWindowsController => _jobLogWindowsController ?? (_jobLogWindowsController = new WindowManager<JobLogWindow>());

        private void LogItemMoreButton_OnClick(object sender, RoutedEventArgs e) {
            var checkBox = sender as CheckBox;
            if (checkBox.ContextMenu != null) {
                if (checkBox.IsChecked == true) {
                    checkBox.ContextMenu.PlacementTarget = checkBox;
                    checkBox.ContextMenu.Placement = PlacementMode.Bottom;
                    // A ContextMenu sits outside the checkbox's visual tree and does not inherit
                    // its DataContext, so the row's context is copied over before the menu opens.
                    checkBox.ContextMenu.DataContext = checkBox.DataContext;
                }

                // The menu follows the check state: checking opens it, unchecking closes it.
                checkBox.ContextMenu.IsOpen = checkBox.IsChecked == true;
            }
        }

        private void LogItemContextMenu_OnClosed(object sender, RoutedEventArgs e) {
            // Unchecks the owning checkbox however the menu was closed, so the next click checks
            // it again and reopens the menu.
            if ((sender as ContextMenu).PlacementTarget is CheckBox target) {
                target.IsChecked = false;
            }
        }
    }
}
