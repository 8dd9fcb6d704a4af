using Net.Tortevik.PRINORA.Context.Model.Common;
using Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Email;
using PRINORA.Channel.Contract.DataContract.JobInfo;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;

namespace Net.Tortevik.PRINORA.Context.Model.Job.JobInfo
{
    /// <summary>
    /// What every kind of job info holds: its mail notification settings and the database
    /// credentials it uses.
    /// </summary>
    public class BaseJobInfoModel : BaseModel
    {
        public BaseJobInfoModel(BaseJobInfo info)
        {
            EmailInfo = new EmailInfoModel(info?.EmailInfo);
            JobCredentialsInfo = info?.JobCredentialsInfo;
        }

        public EmailInfoModel EmailInfo { get; }

        protected JobCredentialsInfo JobCredentialsInfo { get; }
    }
}
