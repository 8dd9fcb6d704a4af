/*
 * Manages the job list view: it asks for confirmation before a job is deleted and drives each
 * job's "more" menu. The confirmation hook is attached to DeleteJobCommand.BeforeExecute of
 * whichever JobItemsModel is the data context. It moves from the old model to the new one whenever
 * the data context changes. The "more" checkbox opens a context menu below itself, and closing the
 * menu unchecks it.
 */
namespace Net.Tortevik.SQLBackupAndFTP.Control.Job {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;

    using Net.Tortevik.PRINORA.Context.Model.Common;
    using Net.Tortevik.PRINORA.Context.Model.Job;
    using Net.Tortevik.PRINORA.Context.Resources;
    using Net.Tortevik.SqlBak.Provider.Context.ProductInfo;

    /// <summary>
    /// Interaction logic for JobItemsControl.xaml
    /// </summary>
    public partial class JobItemsControl : UserControl {
        public JobItemsControl()
        {
            this.InitializeComponent();
        }

        private void DeleteJobCommand_BeforeExecute(object sender, CommandEventArgs e)
        {
            // Only a JobItemModel parameter triggers the prompt; any other parameter passes
            // through untouched.
            var model = e.Parameter as JobItemModel;
            if (model != null)
            {
                // The dialog defaults to OK; any other answer, including Cancel or closing the
                // dialog, counts as a refusal.
                if (
                    MessageBox.Show(
                        string.Format(Resource.Ui_DeleteJobConfirmation1, model.JobName),
                        ProductProvider.ProductInfo.ProductName,
                        MessageBoxButton.OKCancel,
                        MessageBoxImage.Exclamation,
                        MessageBoxResult.OK
                    ) != MessageBoxResult.OK
                )
                {
                    // Replaces the job with null, so the command is handed no job to delete.
                    e.Parameter = null;
                }
            }
        }

        /// <summary>
        /// The handler is removed from the old model before it is added to the new one, so a
        /// replaced model no longer prompts through this control and each change adds only one
        /// subscription.
        /// </summary>
        private void JobItemsControl_OnDataContextChanged(object sender, DependencyPropertyChangedEventArgs e)
        {
            var oldValue = e.OldValue as JobItemsModel;
            if (oldValue != null)
            {
                oldValue.DeleteJobCommand.BeforeExecute -= this.DeleteJobCommand_BeforeExecute;
            }

            var newValue = e.NewValue as JobItemsModel;
            if (newValue != null)
            {
                newValue.DeleteJobCommand.BeforeExecute += this.DeleteJobCommand_BeforeExecute;
            }
        }

        private void JobMoreButton_OnClick(object sender, RoutedEventArgs e)
        {
            var checkBox = sender as CheckBox;
            if (checkBox.ContextMenu != null)
            {
                if (checkBox.IsChecked == true)
                {
                    checkBox.ContextMenu.PlacementTarget = checkBox;
                    checkBox.ContextMenu.Placement = PlacementMode.Bottom;
                    // Copies the job row's DataContext to the menu, which does not inherit it from
                    // outside the visual tree.
                    checkBox.ContextMenu.DataContext = checkBox.DataContext;
                }

                checkBox.ContextMenu.IsOpen = checkBox.IsChecked == true;
            }
        }

        private void JobItemContextMenu_OnClosed(object sender, RoutedEventArgs e)
        {
            // Resets the checkbox so its state matches the closed menu.
            var target = (sender as ContextMenu).PlacementTarget as CheckBox;
            if (target != null)
            {
                target.IsChecked = false;
            }
        }

        private void SqlDownAlertControl_Loaded(object sender, RoutedEventArgs e) {

        }
    }
}
