/*
 * Wraps a job's EmailInfo as bindable properties: the on/off flag, the Success and Failure fields,
 * and a nested EmailAdvancedSettingsModel. ToInfo turns the model back into the service's
 * EmailInfo.
 */
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Email;

namespace Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Email
{
    /// <summary>
    /// A job's mail notification: whether it is sent, to whom on success and on failure, and the
    /// mail server settings.
    /// </summary>
    public class EmailInfoModel : BaseModel
    {
        private bool _enabled;
        private string _success;
        private string _failure;
        private EmailAdvancedSettingsModel _emailAdvancedSettings;

        public EmailInfoModel(EmailInfo info)
        {
            // With no info, notifications are off and both strings are null.
            _enabled = info?.Enabled ?? false;
            _success = info?.Success;
            _failure = info?.Failure;
            // The advanced settings model is always created, from null when info or its settings
            // are missing, so EmailAdvancedSettings starts non-null.
            _emailAdvancedSettings = new EmailAdvancedSettingsModel(info?.EmailAdvancedSettingsInfo);
        }

        public bool Enabled
        {
            get => _enabled;
            set => SetProperty(ref _enabled, value);
        }

        public string Success
        {
            get => _success;
            set => SetProperty(ref _success, value);
        }

        public string Failure
        {
            get => _failure;
            set => SetProperty(ref _failure, value);
        }

        /// <summary>
        /// An edited clone can replace the original here; if null is set, ToInfo sends null
        /// advanced settings.
        /// </summary>
        public EmailAdvancedSettingsModel EmailAdvancedSettings
        {
            get => _emailAdvancedSettings;
            set => SetProperty(ref _emailAdvancedSettings, value);
        }

        public EmailInfo ToInfo() =>
            new EmailInfo
            {
                Enabled = Enabled,
                Success = Success,
                Failure = Failure,
                EmailAdvancedSettingsInfo = EmailAdvancedSettings?.ToInfo()
            };
    }
}
