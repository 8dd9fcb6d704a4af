/*
 * Code-behind for an SQL job's backup options: re-runs the schedule command when copy-only is
 * checked, edits system credentials through a cloned model in a modal window, and opens links from
 * the log text in the system's default handler.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Navigation;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.JobCredentials;
using Net.Tortevik.SQLBackupAndFTP.Form;


namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Sql;

/// <summary>
///     Interaction logic for SqlJobBackupOptionsControl.xaml
/// </summary>
public partial class SqlJobBackupOptionsControl
{
    public SqlJobBackupOptionsControl()
    {
        InitializeComponent();
    }

    private void CopyOnlyChecked(object sender, RoutedEventArgs e)
    {
        // Skipped in the designer so the reschedule command does not run at design time.
        if (DesignerProperties.GetIsInDesignMode(this))
        {
            return;
        }

        var job = DataContext as BackupJobSettingsModel;
        job?.ScheduleInfo.RescheduleCommand.Execute(null);
    }

    private void SysCredentialsButton_OnClick(object sender, RoutedEventArgs e)
    {
        var jobSettings = DataContext as BackupJobSettingsModel;
        var systemCredentialsModel = jobSettings?.SystemCredentials.Clone() as SystemCredentialsModel;

        if (systemCredentialsModel == null)
        {
            return;
        }

        var scw = new SystemCredentialsWindow
        {
            Owner = Window.GetWindow(this), DataContext = systemCredentialsModel
        };

        if (scw.ShowDialog() != true)
        {
            return;
        }

        // On OK the edited clone replaces the job's credentials, then its save command runs with
        // the job settings as parameter; on cancel the job keeps its original object.
        jobSettings.SystemCredentials = systemCredentialsModel;
        systemCredentialsModel.SaveJobSystemCredentialsCommand.Execute(jobSettings);
    }

    private void LogItemTextBox_OnRequestNavigate(object sender, RequestNavigateEventArgs e)
    {
        var url = e.Uri?.ToString();
        if (string.IsNullOrEmpty(url))
        {
            return;
        }

        try
        {
            // UseShellExecute lets the OS open the URL with its default program; the returned
            // Process is disposed at once, and any failure is shown as an error message.
            using (Process.Start(new ProcessStartInfo(url) { UseShellExecute = true }))
            {
            }
        }
        catch (Exception ex)
        {
            App.ShowErrorMessage(ex);
        }
    }
}
