using System;
using System.Windows;
using Net.Tortevik.PRINORA.Context.Events;
using Net.Tortevik.PRINORA.Context.Model.Job;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Email;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Job.Common
{
    /// <summary>
    /// E-mail notifications of a job (its DataContext, a BaseJobSettingsModel). The host gives the
    /// job's e-mail settings through GetterEmailSettings and stores changed mail server settings
    /// through SetterEmailAdvancedSettings.
    /// </summary>
    public partial class JobNotificationsControl : System.Windows.Controls.UserControl
    {
        public JobNotificationsControl()
        {
            InitializeComponent();
        }

        public event EventHandler<Func1EventArgs<EmailInfoModel, BaseJobSettingsModel>> GetterEmailSettings;

        public event EventHandler<Action2EventArgs<BaseJobSettingsModel, EmailAdvancedSettingsModel>> SetterEmailAdvancedSettings;

        private EmailInfoModel GetEmailInfo()
        {
            var args = new Func1EventArgs<EmailInfoModel, BaseJobSettingsModel>(DataContext as BaseJobSettingsModel);
            GetterEmailSettings?.Invoke(this, args);
            return args.Result;
        }

        private void JobNotificationsControl_OnDataContextChanged(object sender, DependencyPropertyChangedEventArgs e)
        {
            EmailPanel.DataContext = GetEmailInfo();
            AdvancedExpander.IsExpanded = false;
        }

        /// <summary>
        /// The mail server settings are edited on a copy, which replaces the job's settings only
        /// when applied.
        /// </summary>
        private void AdvancedExpander_OnExpanded(object sender, RoutedEventArgs e)
        {
            var advanced = GetEmailInfo()?.EmailAdvancedSettings?.Clone() as EmailAdvancedSettingsModel;
            AdvancedPanel.DataContext = advanced;
            SmtpPasswordBox.Password = advanced?.Password ?? string.Empty;
        }

        private void ApplyAdvancedSettingsButton_OnClick(object sender, RoutedEventArgs e)
        {
            if (AdvancedPanel.DataContext is EmailAdvancedSettingsModel advanced)
            {
                advanced.Password = SmtpPasswordBox.Password;
                SetterEmailAdvancedSettings?.Invoke(this,
                    new Action2EventArgs<BaseJobSettingsModel, EmailAdvancedSettingsModel>(
                        DataContext as BaseJobSettingsModel, advanced));
                AdvancedExpander.IsExpanded = false;
            }
        }
    }
}
