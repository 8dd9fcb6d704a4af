/*
 * Shared behaviour of the backup-object windows. On load, the model's list is filled off the UI
 * thread. Start launches a row's process and then starts a one-second timer that refreshes
 * progress until no row has a ProcessId. Cancel runs the model's cancel command, and closing the
 * window stops the timer. Every model command runs on a pool thread, and any failure goes to
 * App.ShowErrorMessage.
 */
using System;
using System.Linq;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Threading;
using Net.Tortevik.PRINORA.Context.Model.JobDetailLog;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Base of the windows that list the objects of one backup (their DataContext, a BackupObjectsModel)
    /// and run an action on each row, polling the progress of those running.
    /// </summary>
    public abstract class BackupObjectsWindow : Window
    {
        /// <summary>
        /// Ticks only while some row may be running: it is started after a successful start, and
        /// stopped by its own tick or when the window closes.
        /// </summary>
        private readonly DispatcherTimer _stateTimer;

        protected BackupObjectsWindow()
        {
            _stateTimer = new DispatcherTimer { Interval = TimeSpan.FromSeconds(1) };
            _stateTimer.Tick += StateTimerOnTick;
        }

        /// <summary>
        /// Null unless the DataContext is a BackupObjectsModel. Each handler reads it once into a
        /// local, so the lambda run off the UI thread keeps that model even if the DataContext
        /// changes meanwhile.
        /// </summary>
        private BackupObjectsModel Model => DataContext as BackupObjectsModel;

        protected void BackupObjectsWindow_OnLoaded(object sender, RoutedEventArgs e)
        {
            var model = Model;
            if (model != null)
                RunInBackground(() => model.LoadCommand.Execute(null));
        }

        private void StateTimerOnTick(object sender, EventArgs e)
        {
            var model = Model;
            // With no row holding a ProcessId, nothing runs, so polling stops until the next
            // start; an empty list stops it too, since All is true on no rows.
            if (model == null || model.Objects.All(x => x.ProcessId == null))
            {
                _stateTimer.Stop();
                return;
            }
            RunInBackground(() => model.RefreshStateCommand.Execute(null));
        }

        protected void StartButton_OnClick(object sender, RoutedEventArgs e)
        {
            var model = Model;
            // A row that already has a ProcessId is running, so a second click on it does nothing.
            if (model != null && (sender as FrameworkElement)?.DataContext is BackupObjectItemModel item && item.ProcessId == null)
            {
                // The progress is polled once the service has started the process.
                Task.Run(() => model.StartCommand.Execute(item)).ContinueWith(t =>
                {
                    // The continuation runs on the UI thread, which the message box and the timer
                    // need; polling starts only if the start did not fail.
                    if (t.Exception != null)
                        App.ShowErrorMessage(t.Exception);
                    else
                        _stateTimer.Start();
                }, TaskScheduler.FromCurrentSynchronizationContext());
            }
        }

        protected void CancelButton_OnClick(object sender, RoutedEventArgs e)
        {
            var model = Model;
            if (model != null && (sender as FrameworkElement)?.DataContext is BackupObjectItemModel item)
                RunInBackground(() => model.CancelCommand.Execute(item));
        }

        protected void CloseButton_OnClick(object sender, RoutedEventArgs e)
        {
            Close();
        }

        protected void BackupObjectsWindow_OnClosed(object sender, EventArgs e)
        {
            // Stops the ticks so no refresh runs against a closed window.
            _stateTimer.Stop();
        }

        private static void RunInBackground(Action action)
        {
            // Only a faulted task reaches the message; t.Exception is the AggregateException
            // wrapping the command's error.
            Task.Run(action).ContinueWith(t => App.ShowErrorMessage(t.Exception), TaskContinuationOptions.OnlyOnFaulted);
        }
    }
}
