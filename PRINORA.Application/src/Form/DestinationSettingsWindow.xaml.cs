using System;
using System.Windows;
using Net.Tortevik.PRINORA.Context.Model.Destination;
using Net.Tortevik.SQLBackupAndFTP.Control.Destinations.Control;

namespace Net.Tortevik.SQLBackupAndFTP.Form
{
    /// <summary>
    /// Edits the settings of a job's destination (its DataContext, a BaseJobDestinationInfoModel)
    /// and saves them to the service.
    /// </summary>
    public partial class DestinationSettingsWindow : Window
    {
        public DestinationSettingsWindow()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Shows the settings view of the destination's kind.
        /// </summary>
        private void DestinationSettingsWindow_OnDataContextChanged(object sender, DependencyPropertyChangedEventArgs e)
        {
            DestinationSettingsControl.Content = e.NewValue is FolderJobDestinationInfoModel
                ? new FolderDestinationSettingsControl()
                : null;
        }

        private void SaveButton_OnClick(object sender, RoutedEventArgs e)
        {
            if (DataContext is BaseJobDestinationInfoModel model)
            {
                try
                {
                    model.SaveDestinationSettingsCommand.Execute(null);
                    DialogResult = true;
                }
                catch (Exception ex)
                {
                    App.ShowErrorMessage(ex);
                }
            }
        }
    }
}
