/*
 * Holds the logon type, domain, user, password and service user name a backup job runs under, as
 * editable properties with change notification. The constructor reads a SystemCredentialsInfo and
 * ToInfo writes the same five fields back. Clone uses that for a copy, and Save uses it to send
 * the current values for the job given as command parameter. Editing a property sends nothing;
 * only SaveJobSystemCredentialsCommand does.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.JobCredentials
{
    /// <summary>
    /// The Windows account a backup job runs under. Cloneable, so the credentials window edits a
    /// copy that replaces the job's on OK.
    /// </summary>
    public class SystemCredentialsModel : BaseModel, ICloneable
    {
        private LogOnType _logOnType;
        private string _domainName;
        private string _userName;
        private string _password;
        private string _serviceUserName;

        public SystemCredentialsModel(SystemCredentialsInfo info)
        {
            // A null info gives the default LogOnType and null strings.
            _logOnType = info?.LogOnType ?? default(LogOnType);
            _domainName = info?.DomainName;
            _userName = info?.UserName;
            _password = info?.Password;
            _serviceUserName = info?.ServiceUserName;
            // The parameter must be a BackupJobSettingsModel; any other object becomes null and
            // Save throws.
            SaveJobSystemCredentialsCommand = new CommandModel(p => Save(p as BackupJobSettingsModel));
        }

        public LogOnType LogOnType { get => _logOnType; set => SetProperty(ref _logOnType, value); }

        public string DomainName { get => _domainName; set => SetProperty(ref _domainName, value); }

        public string UserName { get => _userName; set => SetProperty(ref _userName, value); }

        public string Password { get => _password; set => SetProperty(ref _password, value); }

        public string ServiceUserName { get => _serviceUserName; set => SetProperty(ref _serviceUserName, value); }

        /// <summary>
        /// Saves these credentials for the job given as parameter.
        /// </summary>
        public CommandModel SaveJobSystemCredentialsCommand { get; }

        public SystemCredentialsInfo ToInfo() =>
            new SystemCredentialsInfo
            {
                LogOnType = LogOnType,
                DomainName = DomainName,
                UserName = UserName,
                Password = Password,
                ServiceUserName = ServiceUserName
            };

        public object Clone() => new SystemCredentialsModel(ToInfo());

        private void Save(BaseJobSettingsModel job)
        {
            // A missing job and a job without a JobId raise the same exception, before anything is
            // sent.
            if (job?.JobId == null)
                throw new InvalidOperationException("The job is not saved yet.");
            var jobId = job.JobId.Value;
            // The values are copied into a new info before the call, so what is sent is what the
            // properties held at this moment.
            var info = ToInfo();
            Channel.RunF(s => s.SaveJobSystemCredentials(jobId, info));
        }
    }
}
