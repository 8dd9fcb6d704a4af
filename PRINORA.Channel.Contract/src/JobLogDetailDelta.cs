/*
 * A data contract for one step of job log detail: new log records, backup entries and per-object
 * results, plus size and archive size figures.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobLogDetailDelta
    {
        [DataMember]
        public JobLogRecord[] JobLogRecords { get; set; }

        [DataMember]
        public JobBackupInfo[] JobBackupInfos { get; set; }

        [DataMember]
        public JobBackupResultInfo[] JobBackupResultInfos { get; set; }

        [DataMember]
        public long Size { get; set; }
    
        [DataMember]
        public long ArchiveSize { get; set; }
    }
}
