/*
 * Provides the code-behind for a WPF control that edits one restore job, bound to a
 * RestoreJobSettingModel set as its DataContext. When that context changes, the old model's
 * handlers and watchers are detached and the new ones attached: three lazily created ModelWatchers
 * observe the job meta data, the restore JobInfo and the application-wide common settings, and
 * their change events lead to SaveJobMeta, SaveJobInfo or the common-settings save command.
 * Picking or editing a destination opens a modal settings dialog; on acceptance the job is saved
 * and a new backup search starts with a fresh cancellation token, while the Unknown destination
 * type opens a file picker and switches the job to single-backup restore. Hint overlays are
 * recomputed through the dispatcher after each such change, and popups and the destination context
 * menu get focus, Escape and scroll-to-close handling.
 */
using System;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Input;
using System.Windows.Threading;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Destination;
using Net.Tortevik.PRINORA.Context.Model.Destination.File;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Email;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore.Enum;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using Net.Tortevik.PRINORA.Context.Watcher;
using Net.Tortevik.SQLBackupAndFTP.Control.Common;
using Net.Tortevik.SQLBackupAndFTP.Control.Destinations;
using Net.Tortevik.SQLBackupAndFTP.Control.Destinations.Control;
using Net.Tortevik.SQLBackupAndFTP.Control.Job.Common;
using Net.Tortevik.SQLBackupAndFTP.Form;
using NLog;
using PRINORA.Channel.Contract.Tools;
using Xceed.Wpf.AvalonDock.Controls;
using MessageBox = System.Windows.MessageBox;
using Task = System.Threading.Tasks.Task;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Job
{
    /// <summary>
    /// Логика взаимодействия для RestoreJobSettingsControl.xaml
    /// </summary>
    public partial class RestoreJobSettingsControl : System.Windows.Controls.UserControl, IDisposable
    {
        #region Fields

        /// <summary>
        /// Static, so one command object serves every instance of the control; executing it opens
        /// the destination settings dialog for the current data context.
        /// </summary>
        public static RoutedCommand DestinationSettingsCommand = new RoutedCommand();
        private ModelWatcher _restoreInfoModelWatcher;
        private ModelWatcher _jobMetaInfoWatcher;
        private ModelWatcher _jobCommonSettingsWatcher;

        // Хранит токен отмены процесса поиска резервных копий.
        private CancellationTokenSource _searchCommandCancellationTokenSource;

        // Хранит открытое всплывающее меню, чтобы его можно было закрыть.
        private Popup _openedPopup;

        #endregion

        /// <summary>
        /// Created on first access and then kept, so SetDataContext and DropDataContext always work
        /// on the same watcher instance across data context changes.
        /// </summary>
        protected ModelWatcher RestoreInfoModelWatcher
        {
            get { return _restoreInfoModelWatcher ?? (_restoreInfoModelWatcher = new ModelWatcher(true)); }
        }
        /// <summary>
        /// Built with different constructor arguments than the other two watchers; its
        /// PropertyChanged leads to SaveJobMeta rather than SaveJobInfo.
        /// </summary>
        protected ModelWatcher JobMetaInfoWatcher
        {
            get { return _jobMetaInfoWatcher ?? (_jobMetaInfoWatcher = new ModelWatcher(false, "JobName")); }
        }
        /// <summary>
        /// Watches AppModel.Instance.JobCommonSettings, which is shared by the whole application
        /// rather than belonging to the current job.
        /// </summary>
        protected ModelWatcher JobCommonSettingsWatcher
        {
            get { return _jobCommonSettingsWatcher ?? (_jobCommonSettingsWatcher = new ModelWatcher(true)); }
        }


        #region Constructor
        public RestoreJobSettingsControl()
        {
            InitializeComponent();
        }
        #endregion

        private void DestinationSettingsCommand_OnExecuted(object sender, ExecutedRoutedEventArgs e)
        {
            EditDestinationSettings();
        }

        /// <summary>
        /// The command is always enabled, whatever the state of the model.
        /// </summary>
        private void CommandBinding_OnCanExecute(object sender, CanExecuteRoutedEventArgs e)
        {
            e.CanExecute = true;
            return;
        }

        /// <summary>
        /// The designer has no application or real model, so nothing is wired there. The old
        /// context is dropped before the new one is set, so handlers are never attached twice;
        /// contexts that are not RestoreJobSettingModel are ignored on both sides.
        /// </summary>
        private void RestoreJobSettingsControl_OnDataContextChanged(object sender, DependencyPropertyChangedEventArgs e)
        {
            if (DesignerProperties.GetIsInDesignMode(this))
                return;

            var oldDataContext = e.OldValue as RestoreJobSettingModel;
            if (oldDataContext != null)
                DropDataContext(oldDataContext);

            var newDataContext = e.NewValue as RestoreJobSettingModel;
            if (newDataContext != null)
                SetDataContext(newDataContext);
        }

        /// <summary>
        /// Each call adds handlers, so it must be paired with DropDataContext before the next model
        /// is set, which the DataContextChanged handler guarantees.
        /// </summary>
        private void SetDataContext(RestoreJobSettingModel dataContext)
        {
            // Saving before another job's settings are loaded keeps the edits made to the current
            // job.
            dataContext.JobItems.LoadJobSettingsCommand.BeforeExecute += LoadJobSettingsCommandOnBeforeExecute;

            JobMetaInfoWatcher.Model = dataContext;
            JobMetaInfoWatcher.PropertyChanged += JobMetaInfoWatcherOnPropertyChanged;

            JobCommonSettingsWatcher.Model = AppModel.Instance.JobCommonSettings;
            JobCommonSettingsWatcher.PropertyChanged += JobCommonSettingsWatcherOnPropertyChanged;

            RestoreInfoModelWatcher.Model = dataContext.JobInfo;
            RestoreInfoModelWatcher.CollectionChanged += RestoreInfoModelWatcher_CollectionChanged;
            RestoreInfoModelWatcher.PropertyChanged += RestoreInfoModelWatcher_PropertyChanged;

            Application.Current.MainWindow.Closing += MainWindowOnClosing;

            // A model that opens in search mode starts searching for backups at once, using a new
            // cancellation token.
            if (dataContext.RestoreOperationType.Value == RestoreOperationType.SearchBackups)
                StartSearchBackup(dataContext);

            CheckJobCustomization(dataContext);
        }

        private void JobCommonSettingsWatcherOnPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // Any property change of the common settings is saved immediately, and the watcher's
            // change flag is then cleared so later edits are tracked from this save onward.
            var model = JobCommonSettingsWatcher.Model as JobCommonSettingsModel;
            model?.SaveJobCommonSettingsCommand.Execute(model);
            JobCommonSettingsWatcher.IsModelStatusChanged = false;
        }

        private void LoadJobSettingsCommandOnBeforeExecute(object o1, CommandEventArgs commandEventArgs)
        {
            SaveJobInfo();
        }

        private void MainWindowOnClosing(object sender, CancelEventArgs e)
        {
            SaveJobInfo();
        }

        private void DropDataContext(RestoreJobSettingModel dataContext)
        {
            // Mirrors SetDataContext step by step so no handler keeps the old model or this
            // control reachable.
            dataContext.JobItems.LoadJobSettingsCommand.BeforeExecute -= LoadJobSettingsCommandOnBeforeExecute;

            JobMetaInfoWatcher.Model = null;
            JobMetaInfoWatcher.PropertyChanged -= JobMetaInfoWatcherOnPropertyChanged;

            JobCommonSettingsWatcher.Model = null;
            JobCommonSettingsWatcher.PropertyChanged -= JobCommonSettingsWatcherOnPropertyChanged;

            RestoreInfoModelWatcher.Model = null;
            RestoreInfoModelWatcher.CollectionChanged -= RestoreInfoModelWatcher_CollectionChanged;
            RestoreInfoModelWatcher.PropertyChanged -= RestoreInfoModelWatcher_PropertyChanged;

            Application.Current.MainWindow.Closing -= MainWindowOnClosing;
        }

        private void JobMetaInfoWatcherOnPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            SaveJobMeta();
        }

        /// <summary>
        /// Always puts the model in search mode. Any running search is cancelled first, so only the
        /// newest search keeps a live token; with an Unknown destination no search is started, but
        /// the token is still replaced.
        /// </summary>
        private void StartSearchBackup(RestoreJobSettingModel restoreJobSettinsModel)
        {
            restoreJobSettinsModel.RestoreOperationType = RestoreOperationType.SearchBackups;

            _searchCommandCancellationTokenSource?.Cancel();
            _searchCommandCancellationTokenSource = new CancellationTokenSource();

            if (restoreJobSettinsModel.JobDestinationItemModel.Destination.DestinationType.Value !=
                DestinationType.Unknown)
                restoreJobSettinsModel.JobInfo.RestoreSource.SearchBackupCommand.Execute(_searchCommandCancellationTokenSource?.Token);
        }

        // Используем в качестве базового события, когда подходящая резервная копия найдена.
        private void RestoreInfoModelWatcher_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // Saves only while the view is Normal and a source has been found, so property changes
            // during loading or in other view states do not trigger a save.
            var dataContext = DataContext as RestoreJobSettingModel;
            if ((dataContext != null)
                && (dataContext.ViewStatus.Value == ViewStatus.Normal)
                && (dataContext.JobInfo.RestoreSource.StateOfLoadSource.Value == SearchBackupForRestoreStatus.SourceIsFound))
            {
                SaveJobInfo();
            }
        }

        // Используем в качестве базового события, когда найдены резервные копии.
        private void RestoreInfoModelWatcher_CollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            // Unlike the property handler, this one does not check ViewStatus; any collection
            // change after a source is found is saved.
            var dataContext = DataContext as RestoreJobSettingModel;
            if ((dataContext != null)
                && (dataContext.JobInfo.RestoreSource.StateOfLoadSource.Value == SearchBackupForRestoreStatus.SourceIsFound))
            {
                SaveJobInfo();
            }
        }

        /// <summary>
        /// Errors are logged and shown to the user but not rethrown, so the event handlers that
        /// call this keep running; without a RestoreJobSettingModel context nothing is saved.
        /// </summary>
        private void SaveJobMeta()
        {
            var logger = Log;
            logger.Debug("SaveJobMeta");
            try
            {
                var jobSettingModel = this.DataContext as RestoreJobSettingModel;
                if (jobSettingModel != null)
                    jobSettingModel.SaveJobMetaInfoCommand.Execute(null);
            }
            catch (Exception e)
            {
                logger.Error(e, "SaveJobMeta");
                App.ShowErrorMessage(e);
            }
            logger.Debug("{0}. Return", "SaveJobMeta");
        }
        /// <summary>
        /// The common save path for the restore settings, called from closing, loading, search
        /// results and every dialog that changes the job; it handles errors the same way as
        /// SaveJobMeta.
        /// </summary>
        private void SaveJobInfo()
        {
            var logger = Log;
            logger.Debug("SaveJobInfo");
            try
            {
                var jobSettingModel = this.DataContext as RestoreJobSettingModel;
                jobSettingModel?.JobInfo.RetoreJobInfoSaveCommand.Execute(null);
            }
            catch (Exception e)
            {
                logger.Error(e, "SaveJobInfo");
                App.ShowErrorMessage(e);
            }
            logger.Debug("{0}. Return", "SaveJobInfo");
        }

        /// <summary>
        /// Detaches MainWindow_Closing from the main window, if there is one, and releases the
        /// search token source through Dispose(true).
        /// </summary>
        private void UserControl_Unloaded(object sender, RoutedEventArgs e)
        {
            var parentWindow = System.Windows.Application.Current?.MainWindow;
            if (parentWindow != null)
                parentWindow.Closing -= MainWindow_Closing;
            Dispose(true);
        }

        private void MainWindow_Closing(object sender, CancelEventArgs e)
        {
            SaveJobInfo();
        }

        /// <summary>
        /// The visibility change is queued on the dispatcher, so it runs after the current work.
        /// Example: SearchBackups with an Unknown destination shows the storage hint and collapses
        /// the SQL hint; a known destination with an empty credentials name shows only the SQL
        /// hint; RestoreSingleBackup never shows the storage hint.
        /// </summary>
        private void CheckJobCustomization(RestoreJobSettingModel jobSettings)
        {
            var logger = Log;
            logger.Debug("{0}. JobSettings: \"{1}\"", "CheckJobCustomization", jobSettings);

            Dispatcher.BeginInvoke(
                DispatcherPriority.Normal,
                new Action(() =>
                {
                    SelectStorageHintCanvas.Visibility = (jobSettings.RestoreOperationType.Value !=
                                      RestoreOperationType.RestoreSingleBackup)
                                     && (jobSettings.JobDestinationItemModel.Destination.DestinationType.Value ==
                                         DestinationType.Unknown)
                        ? Visibility.Visible
                        : Visibility.Collapsed;

                    JobServerConnectionControl.SqlConnectionHintCanvas.Visibility =
                        (SelectStorageHintCanvas.Visibility == Visibility.Visible)
                            ? Visibility.Collapsed
                            : string.IsNullOrEmpty(jobSettings.JobCredentials.Name) 
                                ? Visibility.Visible 
                                : Visibility.Collapsed;
            }));

            logger.Debug("{0}. Return", "CheckJobCustomization");
        }

        private void RunNowOnClick(object sender, RoutedEventArgs e)
        {
            var logger = Log;
            logger.Debug("RunNowOnClick");

            // Saved first so the run uses the settings currently on screen.
            SaveJobInfo();

            var settingModel = DataContext as RestoreJobSettingModel;
            if (settingModel != null)
            {
                // The runnable item is looked up in JobItems.Jobs by the edited job's id; if no
                // item matches, an error is shown and nothing runs.
                var job = settingModel.JobItems.Jobs.FirstOrDefault(model => model.JobId == settingModel.JobId);
                if (job == null)
                {
                    logger.Warn("{0}. {1}", "RunNowOnClick", "Job item not found");
                    App.ShowErrorMessage(new InvalidOperationException("Job item not found"));
                    return;
                }

                job.RunJobCommand.Execute(job.JobId);
            }
            else
            {
                logger.Warn("{0}. {1}", "RunNowOnClick", "Job settings is null");
                App.ShowErrorMessage(new InvalidOperationException("Job settings is null"));
            }

            logger.Debug("{0}. Return", "RunNowOnClick");
        }

        /// <summary>
        /// When the name editor loses focus while editing, it waits one second on a thread-pool
        /// thread, not the UI thread, and then checks again on the element's dispatcher; editing is
        /// cancelled only if neither the element nor anything inside it has regained keyboard focus
        /// by then.
        /// </summary>
        private void JobNameOnLostFocus(object sender, RoutedEventArgs e)
        {
            var element = sender as TextEditBlock;
            if ((element.State == TextEditBlockState.Editing) && !element.IsFocused)
            {
                Task.Factory.StartNew(() =>
                {
                    Thread.Sleep(1000);

                    element.Dispatcher.Invoke(DispatcherPriority.Normal, new Action(() =>
                    {
                        if ((element.State == TextEditBlockState.Editing) && !element.IsFocused &&
                            !element.IsKeyboardFocusWithin)
                        {
                            element.SetCurrentValue(TextEditBlock.StateProperty,
                                TextEditBlockState.Cancelled);
                        }
                    }));
                });
            }
        }

        /// <summary>
        /// Works only for a job that already has an id. The dialog gets a model built from the
        /// current destination type, job id and destination id; on acceptance the job switches to
        /// search mode, is saved, the search restarts and the caption is rebuilt from the dialog's
        /// type, configuration name and path. Any exception is shown to the user.
        /// </summary>
        private void EditDestinationSettings()
        {
            RestoreJobSettingModel jobSettingsModel = DataContext as RestoreJobSettingModel;
            try
            {
                if (jobSettingsModel != null)
                {
                    if (jobSettingsModel.JobId.HasValue)
                    {
                        BaseJobDestinationInfoModel destInfoModel = BaseJobDestinationInfoModel.CreateJobDestinationInfoModel(
                            jobSettingsModel.JobDestinationItemModel.Destination.DestinationType,
                            jobSettingsModel.JobId.Value,
                            jobSettingsModel.JobDestinationItemModel.DestionationId,
                            jobSettingsModel);

                        DestinationSettingsWindow dialog = new DestinationSettingsWindow
                        {
                            Owner = Window.GetWindow(this),
                            DataContext = destInfoModel
                        };

                        // Hides the job-specific part of the destination settings inside the
                        // dialog, when its content offers one, before the window is shown.
                        dialog.SourceInitialized += (sender, args) =>
                        {
                            var jobDestinationSettingsControl =
                                (dialog.DestinationSettingsControl.Content as
                                    IWithJobDestinationSettingControl)?.JobDestinationSettings;
                            if (jobDestinationSettingsControl != null)
                                jobDestinationSettingsControl.Visibility = Visibility.Collapsed;
                        };

                        if (dialog.ShowDialog() == true)
                        {
                            jobSettingsModel.RestoreOperationType = RestoreOperationType.SearchBackups;
                            SaveJobInfo();
                            StartSearchBackup(jobSettingsModel);

                            jobSettingsModel.JobDestinationItemModel.Caption =
                                JobDestinationItemModel.EvaluateCation(
                                    destInfoModel.DestinationType.Value,
                                    destInfoModel.GetConfigurationName(),
                                    destInfoModel.JobDestinationSettings.Path);
                        }
                    }
                }
            }
            catch (Exception exception)
            {
                App.ShowErrorMessage(exception);
            }
        }

        /// <summary>
        /// Selecting the type the job already uses only edits the existing settings. For a new
        /// type, SaveJobInfo runs first if the job has no id, and the id is checked again
        /// afterwards; without one no dialog opens, though the hints are still updated.
        /// </summary>
        private void SelectDestinationTypeControl_OnDestinationSelected(object sender,
            Action1EventArgs<DestinationTypeItemModel> e)
        {
            RestoreJobSettingModel jobSettingsModel = DataContext as RestoreJobSettingModel;
            if (jobSettingsModel != null)
            {
                if (jobSettingsModel.JobDestinationItemModel.Destination.DestinationType.Value !=
                    e.Value.Destination.DestinationType.Value)
                {
                    if (!jobSettingsModel.JobId.HasValue)
                        SaveJobInfo();

                    if (jobSettingsModel.JobId.HasValue)
                    {
                        // No destination id and no job model are passed and the selected item is,
                        // so the dialog starts from the selected type rather than the job's
                        // current destination.
                        BaseJobDestinationInfoModel destInfoModel =
                            BaseJobDestinationInfoModel.CreateJobDestinationInfoModel(
                                e.Value.Destination.DestinationType, jobSettingsModel.JobId.Value,
                                null, null, e.Value);

                        DestinationSettingsWindow dialog = new DestinationSettingsWindow
                        {
                            Owner = Window.GetWindow(this),
                            DataContext = destInfoModel
                        };

                        dialog.SourceInitialized += (sender1, args1) =>
                        {
                            // The hiding is queued twice on the dispatcher, so it runs two
                            // dispatcher passes after SourceInitialized, once the dialog content
                            // has been set up.
                            Dispatcher.BeginInvoke(
                                DispatcherPriority.Normal,
                                new Action(() =>
                                {
                                    var jobDestinationSettingsControl =
                                        (dialog.DestinationSettingsControl.Content as
                                            IWithJobDestinationSettingControl)?.JobDestinationSettings;
                                    if (jobDestinationSettingsControl != null)
                                    {
                                        Dispatcher.BeginInvoke(
                                            DispatcherPriority.Normal,
                                            new Action<FrameworkElement>((x) =>
                                        {
                                                x.Visibility = Visibility.Collapsed;
                                        }), jobDestinationSettingsControl);
                                    }
                                }));
                        };

                        // Each activation of the dialog recomputes the hint overlays of this
                        // control.
                        dialog.Activated += (o, args) => { CheckJobCustomization(jobSettingsModel); };

                        if (dialog.ShowDialog() == true)
                        {
                            jobSettingsModel.RestoreOperationType = RestoreOperationType.SearchBackups;
                            // On acceptance the job's destination item is replaced by a new one
                            // built from the dialog's type, destination id, configuration name and
                            // path, and only then saved and searched.
                            jobSettingsModel.JobDestinationItemModel = new JobDestinationItemModel(
                                destInfoModel.DestinationType.Value, destInfoModel.DestinationId,
                                destInfoModel.GetConfigurationName(),
                                destInfoModel.JobDestinationSettings.Path);
                            SaveJobInfo();
                            StartSearchBackup(jobSettingsModel);
                        }
                    }

                    CheckJobCustomization(jobSettingsModel);
                }
                else
                {
                    EditDestinationSettings();
                }
            }
        }

        /// <summary>
        /// Keeps the popup so the scroll handler can close it, moves focus to its first focusable
        /// visual descendant and starts listening for scrolling; each open is paired with the
        /// unsubscription in Popup_OnClosed.
        /// </summary>
        private void Popup_OnOpened(object sender, EventArgs e)
        {
            // Сохраняем ссылку на текущее вязанное выпадающее меню.
            Popup popup = sender as Popup;
            _openedPopup = popup;
            //Устанавливаем фокус на первое подходящее содержимое в "вязанном" выпадающем меню
            popup.Child.FindVisualChildren<UIElement>().FirstOrDefault(x => x.Focusable)?.Focus();

            JobSettingsScrollViewer.ScrollChanged += JobSettingsScrollViewerOnScrollChanged;
        }

        private void Popup_OnClosed(object sender, EventArgs e)
        {
            // При необходимости переходим на элемент, с которым связанный этот "вязанный" выпадающий 
            // список.
            Popup popup = sender as Popup;
            // Focus goes back to the element the popup is placed against, when that element can
            // take it.
            if ((popup.PlacementTarget != null) && popup.PlacementTarget.Focusable)
                popup.PlacementTarget.Focus();

            // Removing reference.
            _openedPopup = null;

            JobSettingsScrollViewer.ScrollChanged -= JobSettingsScrollViewerOnScrollChanged;
        }

        /// <summary>
        /// ScrollChanged bubbles up from nested scroll viewers, so comparing e.Source makes only
        /// scrolling of the outer settings viewer close the open popup.
        /// </summary>
        private void JobSettingsScrollViewerOnScrollChanged(
            object sender, ScrollChangedEventArgs e)
        {
            if ((_openedPopup != null) && Equals(JobSettingsScrollViewer, e.Source))
                _openedPopup.IsOpen = false;
        }

        /// <summary>
        /// Only Escape closes the popup; the handler expects the sender to be a Popup.
        /// </summary>
        private void PopupElement_OnKeyUp(object sender, KeyEventArgs e)
        {
            if (e.Key == Key.Escape)
                (sender as Popup).IsOpen = false;
        }

        #region IDisposable Members

        /// <summary>
        /// Выполняет определяемые приложением задачи, связанные с подготовкой к
        /// освобождению, удалению или переустановке неуправляемых ресурсов.
        /// </summary>
        public void Dispose()
        {
            // Dispose(true) does the work, so after it there is nothing left for a finalizer to
            // do.
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Выполняет определяемые приложением задачи, связанные с подготовкой к
        /// освобождению, удалению или переустановке неуправляемых ресурсов.
        /// </summary>
        protected virtual void Dispose(bool disposing)
        {
            // Releases only the search token source; the field is set to null, so a second call
            // does nothing.
            if (disposing)
            {
                if (_searchCommandCancellationTokenSource != null)
                {
                    _searchCommandCancellationTokenSource.Dispose();
                    _searchCommandCancellationTokenSource = null;
                }
            }
        }
        #endregion

        private void JobRestoreItemControl_OnAdvancedSettingsDialogClosed(object sender,
            Action2EventArgs<bool?, IObjectRestoreWithRenaming> e)
        {
            // Only an accepted dialog (true) saves; false or null leaves the job unsaved.
            if (e.Argument1 == true)
                SaveJobInfo();
        }
        #region Job Notification Settings Events Handlers
        private void JobNotificationsControl_OnGetterEmailSettings(object sender,
            Func1EventArgs<EmailInfoModel, BaseJobSettingsModel> e)
        {
            // The email settings come from the model passed in the event; a null argument yields a
            // null result.
            e.Result = e.Argument?.JobInfo.EmailInfo;
        }

        private void JobNotificationsControl_OnSetterEmailAdvancedSettings(object sender,
            Action2EventArgs<BaseJobSettingsModel, EmailAdvancedSettingsModel> e)
        {
            // The advanced settings are written to the current data context's job info, not to the
            // model in Argument1, and then saved.
            var jobModel = this.DataContext as RestoreJobSettingModel;
            if (jobModel != null)
            {
                jobModel.JobInfo.EmailInfo.EmailAdvancedSettings = e.Argument2;
                SaveJobInfo();
            }
        }

        #endregion


        private void JobServerConnectionControl_OnDialogCreated(object sender, Action1EventArgs<Window> e)
        {
            // Every activation of the dialog created by the server connection control recomputes
            // the hints for the current data context.
            e.Value.Activated += (s1, e1) =>
            {
                CheckJobCustomization(DataContext as RestoreJobSettingModel);
            };
        }

        private void JobServerConnectionControl_OnServerConnectionSelected(
            object sender,
            Action3EventArgs<bool?, IWithJobCredentials, CredentialsShortItemModel> e)
        {
            // Credentials are saved only when the dialog was accepted and the chosen item has an
            // id; the hints are recomputed in every case.
            if (e.Argument1 == true)
            {
                var credential = e.Argument3;
                if (credential != null)
                {
                    if (credential.Id.HasValue)
                        e.Argument2.JobCredentials?.SaveJobCredentialsCommand.Execute(credential);
                }
            }
            CheckJobCustomization(DataContext as RestoreJobSettingModel);
        }

        /// <summary>
        /// Calls GetCurrentClassLogger on each access, which is why methods keep it in a local
        /// variable.
        /// </summary>
        private static NLog.Logger Log => LogManager.GetCurrentClassLogger();

        /// <summary>
        /// Each Loaded gives the context menu a new DestinationTypesModel and hooks its Closed
        /// event; SelectNewDestinaitonButton_Unloaded removes these handlers.
        /// </summary>
        private void SelectNewDestinaitonButton_Loaded(object sender, RoutedEventArgs e)
        {
            var contextMenu = (sender as FrameworkElement).ContextMenu;
            if (contextMenu != null)
            {
                contextMenu.DataContext = CreateDestinationTypesModel();
                contextMenu.Closed += SelectNewDestinaitonContextMenu_Closed;
            }
        }

        private DestinationTypesModel CreateDestinationTypesModel()
        {
            // Allowing the Unknown type puts it in the menu, and
            // AfterCreateDestinationTypeItemModel then replaces that entry with a file item.
            var destinationTypesModel = new DestinationTypesModel
            {
                IsUnknownDestinationSupported = true,
            };
            destinationTypesModel.SelectDestinationTypeCommand.AfterExecute += SelectDestinationTypeCommand_AfterExecute;
            destinationTypesModel.AfterCreateDestinationTypeItemModel += AfterCreateDestinationTypeItemModel;
            return destinationTypesModel;
        }

        private void AfterCreateDestinationTypeItemModel(object sender, Func1EventArgs<DestinationTypeItemModel, DestinationType> e)
        {
            // Only the Unknown type is replaced; for all other types the result stays unset.
            if (e.Argument == DestinationType.Unknown)
                e.Result = new FileDestinationTypeItemModel(sender as DestinationTypesModel);
        }

        private void SelectDestinationTypeCommand_AfterExecute(object sender, CommandEventArgs e)
        {
            // A cancelled selection does nothing. Unknown leads to the file picker, and any other
            // type goes through the same path as a selection in the destination type control.
            if (!e.IsCancelled)
            {
                var value = e.Parameter as DestinationTypeItemModel;
                if (value.Destination.DestinationType.Value == DestinationType.Unknown)
                    SelectFileDestination();
                else
                    SelectDestinationTypeControl_OnDestinationSelected(
                        this, new Action1EventArgs<DestinationTypeItemModel>(value));
            }
        }

        /// <summary>
        /// Uses the Windows Forms file dialog and accepts OK or Yes. If the job has no id, its meta
        /// info is saved first; only with an id is the job switched to single-backup restore and
        /// saved.
        /// </summary>
        private void SelectFileDestination()
        {
            var settingModel = DataContext as RestoreJobSettingModel;
            if (settingModel != null)
            {
                System.Windows.Forms.OpenFileDialog openFileDialog = new System.Windows.Forms.OpenFileDialog();
                var result = openFileDialog.ShowDialog();
                if ((result == System.Windows.Forms.DialogResult.OK) ||
                    (result == System.Windows.Forms.DialogResult.Yes))
                {
                    string backupFilePath = openFileDialog.FileName;
                    if(!settingModel.JobId.HasValue)
                    {
                        settingModel.SaveJobMetaInfoCommand.Execute(null);
                    }

                    if (settingModel.JobId.HasValue)
                    {
                        settingModel.RestoreOperationType = RestoreOperationType.RestoreSingleBackup;
                        // Only the file name goes to the service, not the full path; for a path of
                        // C:\Backups\db.bak, CorrectBackupName receives db.bak, and its result
                        // becomes the object name.
                        string correctedObjectName = AppModel.Instance.AppController.ChannelHandler.RunF<string>(
                            service => service.CorrectBackupName(Path.GetFileName(backupFilePath)));
                        settingModel.JobInfo.RestoreSingleInfo.ObjectName = correctedObjectName;
                        settingModel.JobInfo.RestoreSingleInfo.PathOfFile = backupFilePath;
                        // Hidden rather than Collapsed, so the hint keeps its place in the layout.
                        SelectStorageHintCanvas.Visibility = Visibility.Hidden;

                        SaveJobInfo();
                    }
                }
            }
        }

        /// <summary>
        /// Unchecks the toggle checkbox when the menu closes, however it was closed, so the
        /// checkbox matches the menu state.
        /// </summary>
        private void SelectNewDestinaitonContextMenu_Closed(object sender, RoutedEventArgs e)
        {
            if (((sender as ContextMenu).PlacementTarget as CheckBox)  != null)
                ((sender as ContextMenu).PlacementTarget as CheckBox).IsChecked = false;
        }

        private void SelectNewDestinaitonButton_Unloaded(object sender, RoutedEventArgs e)
        {
            var contextMenu = (sender as FrameworkElement).ContextMenu;
            if (contextMenu != null)
            {
                // Removes the handlers added in SelectNewDestinaitonButton_Loaded; the
                // AfterCreateDestinationTypeItemModel subscription on the model is not removed
                // here.
                contextMenu.Closed -= SelectNewDestinaitonContextMenu_Closed;
                var destinationTypesModel = contextMenu.DataContext as DestinationTypesModel;
                if (destinationTypesModel != null)
                    destinationTypesModel.SelectDestinationTypeCommand.AfterExecute -= SelectDestinationTypeCommand_AfterExecute;
            }
        }

        /// <summary>
        /// The checkbox works as a toggle: checked opens the menu below it, while unchecked or null
        /// closes it.
        /// </summary>
        private void SelectNewDestinaitonButton_Click(object sender, RoutedEventArgs e)
        {
            var element = sender as CheckBox;
            if (element.ContextMenu != null)
            {
                if (element.IsChecked == true)
                {
                    element.ContextMenu.PlacementTarget = element;
                    element.ContextMenu.Placement = PlacementMode.Bottom;
                }

                element.ContextMenu.IsOpen = element.IsChecked == true;
            }
        }
    }

}
