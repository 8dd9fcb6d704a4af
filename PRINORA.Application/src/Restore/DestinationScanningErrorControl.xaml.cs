/*
 * Shows the restore source's scanning error text in a modal warning window when its button is
 * clicked.
 */
using System.Windows;
using System.Windows.Controls;
using Net.Tortevik.PRINORA.Context.Model.Job.Restore;
using Net.Tortevik.SQLBackupAndFTP.Form.SimpleForm;


namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Restore;

/// <summary>
///     Interaction logic for DestinationScanningErrorControl.xaml
/// </summary>
public partial class DestinationScanningErrorControl
{
    public DestinationScanningErrorControl()
    {
        InitializeComponent();
    }

    private void ShowFileSourceErrorButton_Click(object sender, RoutedEventArgs e)
    {
        var job = DataContext as RestoreJobSettingModel;

        // Also returns when DataContext is not a restore job model, so no empty warning window
        // opens.
        if (string.IsNullOrEmpty(job?.JobInfo.RestoreSource.ErrorMessage))
        {
            return;
        }

        new TextMessageWindow
        {
            // Owning the window keeps the message modal to the window holding this control.
            Owner = Window.GetWindow(this),
            MessageIcon = IconType.Warning,
            Message = job.JobInfo.RestoreSource.ErrorMessage
        }.ShowDialog();
    }
}
