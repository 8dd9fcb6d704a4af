using System;
using System.ComponentModel;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;
using Net.Tortevik.SQLBackupAndFTP.Control.Job;
using Net.Tortevik.SqlBak.Provider.Context.ProductInfo;

namespace Net.Tortevik.SQLBackupAndFTP
{
    /// <summary>
    /// The main window: the job list; for the job whose settings are opened, its settings, its run
    /// history and the log of the run chosen in the history.
    /// </summary>
    public partial class MainWindow : Window
    {
        private readonly JobItemsModel _jobItems;

        public MainWindow()
        {
            InitializeComponent();
            Title = ProductProvider.ProductInfo.ProductName;

            _jobItems = new JobItemsModel();
            _jobItems.PropertyChanged += JobItemsOnPropertyChanged;
            JobItemsControl.DataContext = _jobItems;
            JobExecLogItemsControl.LogItemsListBox.SelectionChanged += RunHistoryOnSelectionChanged;

            Loaded += (sender, e) => RunInBackground(() => _jobItems.LoadJobsCommand.Execute(null));
        }

        private void JobItemsOnPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            if (e.PropertyName == nameof(JobItemsModel.JobSettings))
                ShowJob(_jobItems.JobSettings);
        }

        /// <summary>
        /// Shows the settings view that fits the job's kind, and loads the job's run history.
        /// </summary>
        private void ShowJob(BaseJobSettingsModel jobSettings)
        {
            var restoreJob = jobSettings as RestoreJobSettingModel;
            RestoreJobSettingsControl.DataContext = restoreJob;
            RestoreJobSettingsControl.Visibility = restoreJob != null ? Visibility.Visible : Visibility.Collapsed;

            var backupJob = jobSettings as BackupJobSettingsModel;
            SqlJobSettingsControl.DataContext = backupJob;
            SqlJobSettingsScrollViewer.Visibility = backupJob != null ? Visibility.Visible : Visibility.Collapsed;

            JobLogHost.Content = null;
            if (jobSettings?.JobId is int jobId)
            {
                var history = new JobExecLogItemsModel(jobId);
                JobExecLogItemsControl.DataContext = history;
                RunInBackground(() =>
                {
                    history.PaginationItems.LoadPagesCommand.Execute(null);
                    history.PaginationItems.FirstPageCommand.Execute(null);
                });
            }
            else
            {
                JobExecLogItemsControl.DataContext = null;
            }
        }

        /// <summary>
        /// A new restore job is shown unsaved; it is saved, and added to the job list, on its first
        /// change.
        /// </summary>
        private void NewRestoreJobButton_OnClick(object sender, RoutedEventArgs e)
        {
            ShowJob(new RestoreJobSettingModel(_jobItems));
        }

        /// <summary>
        /// Shows the log of the run chosen in the history; a new log view loads it when it is shown.
        /// </summary>
        private void RunHistoryOnSelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            JobLogHost.Content = (sender as ListBox)?.SelectedItem is JobExecLogItemModel run
                ? new BackupJobLogControl { DataContext = new JobLogDetailsModel(run.JobId, run.ExecId) }
                : null;
        }

        /// <summary>
        /// The model's service calls run off the UI thread; their errors are shown.
        /// </summary>
        private static void RunInBackground(Action action)
        {
            Task.Run(action).ContinueWith(t => App.ShowErrorMessage(t.Exception),
                TaskContinuationOptions.OnlyOnFaulted);
        }
    }
}
