using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    /// <summary>
    /// Options for native backups on a local SQL Server instance.
    /// </summary>
    [DataContract]
    public class LocalSqlBackupOptionsInfo: BaseBackupOptionInfo{

        [DataMember]
        public bool EnableCheckSum { 
            get; 
            set;
        }

        [DataMember]
        public bool VerifyAfterBackup { 
            get;
            set; 
        }

        [DataMember]
        public bool CopyOnly { 
            get;
            set; 
        }

        [DataMember]
        public bool IgnoreOfflineDatabases { 
            get;
            set;
        }

        /// <summary>
        /// Value may be null, in this case native SLQ Server compression will be used depending on instance level setting
        /// </summary>
        [DataMember]
        public MsSqlNativeCompressionInfo CompressionInfo { 
            get;
            set; 
        }

       /// <summary>
       /// Chooses the action when the backup chain is broken.
       /// </summary>
       [DataMember]
       public BrokenChainBehavior BrokenChainBehavior {
            get; 
            set;
       }

    }
}
