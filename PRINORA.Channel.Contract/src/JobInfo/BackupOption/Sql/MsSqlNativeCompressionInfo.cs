using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    /// <summary>
    /// SQL Server's own backup compression chosen for a job; where a member of this type is null,
    /// the instance level setting applies.
    /// </summary>
    [DataContract]
    public class MsSqlNativeCompressionInfo {

        [DataMember]
        public bool IsCompressed {
            get;
            set;
        }
    }
}
