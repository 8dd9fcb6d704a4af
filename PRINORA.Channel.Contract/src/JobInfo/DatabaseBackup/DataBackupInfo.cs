/*
 * Database selection: an all-non-system flag, an explicit DbInfo array, and exclusions given as
 * one string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup {

    [DataContract]
    public class DataBackupInfo {

        [DataMember]
        public bool AllNonSystemDatabases { 
            get;
            set; 
        }

        [DataMember]
        public DbInfo[] DataBases {
            get;
            set;
        }

        /// <summary>
        /// A single string rather than an array; no separator is defined here.
        /// </summary>
        [DataMember]
        public string ExcludeDatabases { 
            get; 
            set;
        }
    }
}
