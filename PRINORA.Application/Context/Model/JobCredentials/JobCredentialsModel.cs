/*
 * Declares how a job settings model exposes its connection, the short form of a stored connection,
 * and the model that links one to a job. JobCredentialsModel starts from the id and name found in
 * the job's info. Its save sends the job id and the connection id to the service and only then
 * updates CredentialsId and Name, so the shown connection changes once the call has returned. The
 * job must already have a JobId.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.Tools;
using Tortevik.SqlServerMeta;

namespace Net.Tortevik.PRINORA.Context.Model.JobCredentials
{
    /// <summary>
    /// A model whose job uses a database connection (credentials).
    /// </summary>
    public interface IWithJobCredentials
    {
        JobCredentialsModel JobCredentials { get; }
    }

    /// <summary>
    /// A saved database connection as the connection lists show it.
    /// </summary>
    public class CredentialsShortItemModel : BaseModel
    {
        public CredentialsShortItemModel(CredentialsShortInfo info)
        {
            Id = info.Id;
            Name = info.Name;
            ServerType = info.ServerType;
        }

        /// <summary>
        /// Nullable; an item without an id is ignored when it is passed to
        /// SaveJobCredentialsCommand.
        /// </summary>
        public long? Id { get; }

        public string Name { get; }

        public ServerType ServerType { get; }
    }

    /// <summary>
    /// The database connection a job uses. SaveJobCredentialsCommand links the connection given as
    /// parameter (a CredentialsShortItemModel) to the job.
    /// </summary>
    public class JobCredentialsModel : BaseModel
    {
        private readonly BaseJobSettingsModel _job;
        private long? _credentialsId;
        private string _name;

        public JobCredentialsModel(BaseJobSettingsModel job, long? credentialsId, string name)
        {
            _job = job;
            _credentialsId = credentialsId;
            _name = name;
            // A parameter of any other type becomes null, and the save then does nothing.
            SaveJobCredentialsCommand = new CommandModel(p => Save(p as CredentialsShortItemModel));
        }

        public long? CredentialsId
        {
            get => _credentialsId;
            private set => SetProperty(ref _credentialsId, value);
        }

        public string Name
        {
            get => _name;
            private set => SetProperty(ref _name, value);
        }

        public CommandModel SaveJobCredentialsCommand { get; }

        private void Save(CredentialsShortItemModel credentials)
        {
            // No connection, or one without an id, returns quietly, while an unsaved job below
            // throws.
            if (credentials?.Id == null)
                return;
            if (_job.JobId == null)
                throw new InvalidOperationException("The job is not saved yet.");
            var jobId = _job.JobId.Value;
            var credentialsId = credentials.Id.Value;
            Channel.RunF(s => s.SaveJobCredentials(jobId, credentialsId));
            // Set after the call, so if the call throws, the model still shows the previous
            // connection.
            CredentialsId = credentialsId;
            Name = credentials.Name;
        }
    }
}
