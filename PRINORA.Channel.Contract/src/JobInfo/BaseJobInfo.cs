/*
 * Abstract data contract base for job descriptions; it holds the credentials and e-mail settings
 * that each derived job type serializes along with its own members.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.Email;
using PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;

namespace PRINORA.Channel.Contract.DataContract.JobInfo
{
	[DataContract]
	public abstract class BaseJobInfo
	{
		[DataMember]
		public JobCredentialsInfo JobCredentialsInfo
		{
			get;
			set;
		}

		[DataMember]
		public EmailInfo EmailInfo
		{
			get;
			set;
		}
	}
}
