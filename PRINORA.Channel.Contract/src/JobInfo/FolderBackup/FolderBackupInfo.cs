/*
 * Folder backup selection: include and exclude mask arrays, the folders to back up, and which
 * backup types apply.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.FolderBackup {

    [DataContract]
    public class FolderBackupInfo {

        [DataMember]
        public string[] IncludeMask {
            get;
            set;
        }

        [DataMember]
        public string[] ExcludeMask {
            get;
            set;
        }

        [DataMember]
        public FolderInfo[] FolderInfos {
            get;
            set;
        }

        /// <summary>
        /// An array of BackupType, unlike the single BackupTypes value in JobDestinationSettings.
        /// </summary>
        [DataMember]
        public BackupType[] BackupTypes {
            get; 
            set;
        }

        [DataMember]
        public bool Enabled { 
            get;
            set;
        }
    }
}
