/*
 * A data contract that sums up one job execution: its id, backup type, start time, status and
 * size. It also has four object counters, split into success and no-success, each with a plain
 * variant and a Result variant, all sent as separate integers.
 */
using System;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobExecInfo
    {
        [DataMember]
        public long Id { get; set; }

        [DataMember]
        public BackupType BackupType { get; set; }

        [DataMember]
        public int ObjectSuccess { get; set; }

        [DataMember]
        public int ObjectSuccessResult { get; set; }

        [DataMember]
        public int ObjectNoSuccess { get; set; }

        [DataMember]
        public int ObjectNoSuccessResult { get; set; }

        [DataMember]
        public DateTime StartTime { get; set; }

        [DataMember]
        public JobStatus JobStatus { get; set; }

        [DataMember]
        public long Size { get; set; }
    }
}
