/*
 * A data contract with the full detail of a job run: job id and name, status, start time, a
 * nullable end time, per-object results, backup entries, and the total and archive sizes.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobLogDetail
    {
		[DataMember]
		public int JobId { get; set; }

		[DataMember]
		public string JobName { get; set; }

        [DataMember]
        public JobStatus JobStatus { get; set; }

        [DataMember]
        public DateTime StartTime { get; set; }

        [DataMember]
        public DateTime? EndTime { get; set; }

        [DataMember]
        public JobBackupResultInfo[] JobBackupResultInfos { get; set; }

        [DataMember]
        public JobBackupInfo[] JobBackupInfos { get; set; }

        [DataMember]
		public long Size { get; set; }

        [DataMember]
        public long ArchiveSize { get; set; }
    }
}
