/*
 * Shows the detailed log of one backup run, bound through a JobLogDetailsModel data context, and
 * keeps it current while the job runs. On load it fills the log and pagination on a background
 * task. If the job is running at that moment, it also subscribes to the jobs controller's update
 * events, and unload removes those handlers. Update events move to the UI thread to read the data
 * context, then reload on a pool thread under a lock. Buttons open download, restore and export
 * actions, and a copy command puts selected log lines on the clipboard.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Navigation;
using Microsoft.Win32;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.Controllers;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Net.Tortevik.PRINORA.Context.Resources;
using Net.Tortevik.SQLBackupAndFTP.Control.Common;
using Net.Tortevik.SQLBackupAndFTP.Form;
using Net.Tortevik.SqlBak.Tools.Files;
using NLog;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Job {

    public partial class BackupJobLogControl : UserControl {

        /// <summary>
        /// Set when OnLoaded attached the jobs controller handlers, so OnUnloaded detaches handlers
        /// only when this instance added them.
        /// </summary>
        private bool _isCallbackSubscribed;
        /// <summary>
        /// Static, so all instances of this control share one manager per window type, and
        /// JobExecLogItemsControl uses them too; the properties below create them lazily.
        /// </summary>
        private static WindowManager<RestoreObjectsWindow> _restoreWindowsController;
        private static WindowManager<DownloadObjectsWindow> _downloadWindowsController;

        /// <summary>
        /// Both update handlers take this lock, so a full reload from a status event and a delta
        /// load from a backup event do not overlap on two pool threads.
        /// </summary>
        private readonly object _syncRoot;

        public BackupJobLogControl() {
            _syncRoot = new object();
            InitializeComponent();
        }

        private void OnUpdatedJobStatus(object sender, JobRoutedEventArgs e) {
            // DataContext is a dependency property, so it is read inside a dispatcher callback;
            // BeginInvoke queues that callback without making the raising thread wait.
            Dispatcher.BeginInvoke(
                new Action(
                    delegate () {
                        var jobLogDetailes = DataContext as JobLogDetailsModel;
                        // Events whose JobId differs from the bound model's are ignored.
                        if (e.JobId == jobLogDetailes?.JobId) {
                            // The reload runs on a pool thread so the UI thread is not held while
                            // the log loads.
                            Task.Factory.StartNew(
                                () => {
                                    lock (_syncRoot) {
                                        jobLogDetailes.LoadJobDetailLogCommand.Execute(null);

                                    }
                                }
                            ).ContinueWith(t => {
                                // OnlyOnFaulted means this continuation runs only when the load
                                // threw; t.Exception is then the AggregateException that wraps the
                                // error.
                                if (t.Exception != null) {
                                    App.ShowErrorMessage(t.Exception);
                                }
                            }, TaskContinuationOptions.OnlyOnFaulted);
                        }
                    }
                )
            );
        }

        private void OnUpdatedJobLogDetailes(object sender, BackupRoutedEventArgs e) {
            // Unlike the status handler, Invoke blocks the raising thread until the UI thread has
            // read the data context and started the task.
            Dispatcher.Invoke(new Action(
                delegate () {

                    var jobLogDetailes = DataContext as JobLogDetailsModel;
                    if (jobLogDetailes != null) {
                        if (e.BackupId == jobLogDetailes?.BackupId) {
                            // The model is passed as the task's state object and cast back inside;
                            // this path calls LoadDeltaJobDetailLogCommand instead of the full
                            // reload used for status changes.
                            Task.Factory.StartNew(
                                (x) => {
                                    lock (_syncRoot) {
                                        var jobLogDet = x as JobLogDetailsModel;
                                        if (jobLogDet != null) {
                                            jobLogDet.LoadDeltaJobDetailLogCommand.Execute(null);
                                        }
                                    }
                                }, jobLogDetailes
                            ).ContinueWith(t => {
                                if (t.Exception != null) {
                                    App.ShowErrorMessage(t.Exception);
                                }
                            }, TaskContinuationOptions.OnlyOnFaulted);
                        }
                    }
                }
            ));
        }

        private void LogItemTextBox_OnRequestNavigate(object sender, RequestNavigateEventArgs e) {
            App.OpenPage(e.Uri, Links.UtmJobLogWebLog);
        }

        private void BackupJobLogControl_OnLoaded(object sender, RoutedEventArgs e) {
            // Skips loading and subscription when the control is hosted by the XAML designer.
            if (!DesignerProperties.GetIsInDesignMode(this)) {
                if (DataContext is JobLogDetailsModel jobLogDetailes) {
                        // The three commands run in order on one pool thread: load the log, load
                        // the page list, then move to the first page.
                        Task.Factory.StartNew(
                            () => {
                                jobLogDetailes.LoadJobDetailLogCommand.Execute(null);
                                jobLogDetailes.PaginationItems.LoadPagesCommand.Execute(null);
                                jobLogDetailes.PaginationItems.FirstPageCommand.Execute(null);

                                // JobStatus may be null, in which case the comparison is false and
                                // nothing is subscribed; a run that is not running at load time is
                                // not watched.
                                if (jobLogDetailes.JobStatus?.Value == JobRunStatus.Running) {
                                    _isCallbackSubscribed = true;
                                    var jobsController = AppModel.Instance.AppController.JobsController;
                                    jobsController.BackupUpdated += OnUpdatedJobLogDetailes;
                                    jobsController.JobStatusUpdated += OnUpdatedJobStatus;
                                }
                            }
                        ).ContinueWith(t => {
                            if (t.Exception != null) {
                                App.ShowErrorMessage(t.Exception);
                            }
                        }, TaskContinuationOptions.OnlyOnFaulted);

                }
            }
        }

        /// <summary>
        /// Removes both handlers so the jobs controller, reached through the shared
        /// AppModel.Instance, no longer calls into this unloaded control.
        /// </summary>
        private void BackupJobLogControl_OnUnloaded(object sender, RoutedEventArgs e) {
            if (!DesignerProperties.GetIsInDesignMode(this)) {
                if (_isCallbackSubscribed) {
                    var jobsController = AppModel.Instance.AppController.JobsController;
                    jobsController.BackupUpdated -= OnUpdatedJobLogDetailes;
                    jobsController.JobStatusUpdated -= OnUpdatedJobStatus;
                }
            }
        }

        private void DownloadButton_Click(object sender, RoutedEventArgs e) {
            if (DataContext is JobLogDetailsModel jobLogDetailes) {
                // Passes the backup id and a factory delegate that builds a download window owned
                // by the window hosting this control, bound to a new DownloadObjectsModel for the
                // same backup.
                DownloadWindowsController.OpenWinow(
                    jobLogDetailes.BackupId,
                    () =>
                        new DownloadObjectsWindow
                            {
                                Owner = Window.GetWindow(this),
                                DataContext = new DownloadObjectsModel(jobLogDetailes.BackupId)
                            }
                );
            }
        }

        private void RestoreButton_Click(object sender, RoutedEventArgs e) {
            if (DataContext is JobLogDetailsModel jobLogDetailes) {
                // Same pattern as the download button, with the restore window manager and a
                // RestoreObjectsModel.
                RestoreWindowsController.OpenWinow(
                    jobLogDetailes.BackupId,
                    () =>
                        new RestoreObjectsWindow
                            {
                                Owner = Window.GetWindow(this),
                                DataContext = new RestoreObjectsModel(jobLogDetailes.BackupId)
                            }
                );
                }
        }

        /// <summary>
        /// Created on first access through the ?? assignment, then reused by every later caller.
        /// </summary>
        public static WindowManager<RestoreObjectsWindow> RestoreWindowsController =>
            _restoreWindowsController
            ?? (_restoreWindowsController = new WindowManager<RestoreObjectsWindow>());

        public static WindowManager<DownloadObjectsWindow> DownloadWindowsController =>
            _downloadWindowsController
            ?? (_downloadWindowsController = new WindowManager<DownloadObjectsWindow>());

        private void ExportButtonOnClick(object sender, RoutedEventArgs e) {
            Log.Debug("{0}. Args: \"{1}\"", nameof(ExportButtonOnClick), e);
            try {
                if (DataContext is JobLogDetailsModel model) {
                    // Without a start time the click does nothing, because the suggested file name
                    // is built from it.
                    if (model.StartTime.HasValue) {
                        // The suggested name joins the job name and the start time in the general
                        // short date-time format ("g") and passes the result through
                        // FileUtil.CorrectFileName.
                        var d = new SaveFileDialog {
                            Filter = "Text file (*.txt)|*.txt",
                            FileName = FileUtil.CorrectFileName($"{model.JobName} {model.StartTime.Value:g}")
                        };

                        // ShowDialog returns bool?; comparing to true treats cancel (false) and
                        // null alike, so export runs only after confirmation.
                        if (d.ShowDialog(Window.GetWindow(this)) == true) {
                            model.ExportBackupLogToFileCommand.Execute(d.FileName);
                        }
                    }
                }
            } catch (Exception ex) {
                // Any failure, including one from the export command, is logged and shown instead
                // of leaving the click handler.
                Log.Error(ex, nameof(ExportButtonOnClick));
                App.ShowErrorMessage(ex);
            }
            Log.Debug("{0}. Return", nameof(ExportButtonOnClick));
        }

        private void LogItemCopyCommandBinding_OnExecuted(object sender, ExecutedRoutedEventArgs e) {
            // Items are taken in SelectedItems order; Cast throws if a selected item is not a
            // JobLogDetailsItemModel.
            var itemsForCopy = LogItemsListView.SelectedItems.Cast<JobLogDetailsItemModel>();
            var result = new System.Text.StringBuilder();
            foreach (var item in itemsForCopy) {
                // The newline is added before every item but the first, so two selected items give
                // exactly two lines with no trailing line break.
                if (result.Length > 0) {
                    result.Append(Environment.NewLine);
                }
                // Each line holds the timestamp, the bracketed message type name and the message,
                // separated by tabs.
                result.AppendFormat("{0}\t[{1}]\t{2}", item.TimeStamp, item.MessageType.Name, item.Message);
            }
            // With nothing selected the clipboard is left unchanged.
            if (result.Length > 0) {
                Clipboard.SetText(result.ToString());
            }
        }

        private void LogIgemCopyCommandBinding_OnCanExecute(object sender, CanExecuteRoutedEventArgs e) {
            // Copy is always enabled; an empty selection copies nothing.
            e.CanExecute = true;
        }

        /// <summary>
        /// Fetches the logger on every access instead of caching it in a field.
        /// </summary>
        private static Logger Log => LogManager.GetCurrentClassLogger();
    }

}
