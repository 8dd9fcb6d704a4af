/*
 * A short data contract for listing a job: id, type, name, status and a nullable next start time.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobShortInfo
	{
		[DataMember]
		public int JobId { get; set; }

		[DataMember]
		public JobType JobType { get; set; }

		[DataMember]
		public string JobName { get; set; }

		[DataMember]
		public JobStatus JobStatus { get; set; }

		/// <summary>
		/// По умолчанию Nothing
		/// </summary>
		[DataMember]
		public DateTime? NextStartTime { get; set; }
	}
}
