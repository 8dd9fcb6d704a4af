/*
 * Mirrors the service's EmailAdvancedSettingsInfo as bindable properties. The constructor copies
 * the info in, ToInfo copies every property back out, and Clone chains the two to make an
 * independent copy that a dialog can edit and then keep or drop.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Email;

namespace Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Email
{
    /// <summary>
    /// The mail server a job's notifications go through. Cloneable, so a dialog edits a copy.
    /// </summary>
    public class EmailAdvancedSettingsModel : BaseModel, ICloneable
    {
        private EmailType _emailType;
        private string _fromEmail;
        private string _smtpMailServer;
        private ushort _portMailServer;
        private bool _isActiveAuth;
        private bool _enableSsl;
        private string _userName;
        private string _password;

        public EmailAdvancedSettingsModel(EmailAdvancedSettingsInfo info)
        {
            // When info is null, these defaults apply: the default EmailType, port 25,
            // authentication off, SSL on, and null strings.
            _emailType = info?.EmailType ?? default(EmailType);
            _fromEmail = info?.FromEmail;
            _smtpMailServer = info?.SmtpMailServer;
            _portMailServer = info?.PortMailServer ?? 25;
            _isActiveAuth = info?.IsActiveAuth ?? false;
            _enableSsl = info?.EnableSsl ?? true;
            _userName = info?.UserName;
            _password = info?.Password;
        }

        public EmailType EmailType { get => _emailType; set => SetProperty(ref _emailType, value); }

        public string FromEmail { get => _fromEmail; set => SetProperty(ref _fromEmail, value); }

        public string SmtpMailServer { get => _smtpMailServer; set => SetProperty(ref _smtpMailServer, value); }

        public ushort PortMailServer { get => _portMailServer; set => SetProperty(ref _portMailServer, value); }

        public bool IsActiveAuth { get => _isActiveAuth; set => SetProperty(ref _isActiveAuth, value); }

        public bool EnableSsl { get => _enableSsl; set => SetProperty(ref _enableSsl, value); }

        public string UserName { get => _userName; set => SetProperty(ref _userName, value); }

        public string Password { get => _password; set => SetProperty(ref _password, value); }

        public EmailAdvancedSettingsInfo ToInfo() =>
            new EmailAdvancedSettingsInfo
            {
                EmailType = EmailType,
                FromEmail = FromEmail,
                SmtpMailServer = SmtpMailServer,
                PortMailServer = PortMailServer,
                IsActiveAuth = IsActiveAuth,
                EnableSsl = EnableSsl,
                UserName = UserName,
                Password = Password
            };

        /// <summary>
        /// Clone goes through ToInfo and the constructor, so it copies exactly the fields both
        /// handle; a property added to this class but not to ToInfo and the constructor would be
        /// lost in the copy.
        /// </summary>
        public object Clone() => new EmailAdvancedSettingsModel(ToInfo());
    }
}
