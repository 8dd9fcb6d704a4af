/*
 * Backup options layered on CommonJobOptionsInfo, so the serialized form also carries
 * PublishWebLog and WebLogUri.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common {

    [DataContract]
    public class CommonBackupOptionsInfo : CommonJobOptionsInfo {

        [DataMember]
        public bool IsBackuptoSubFolder {
            get; 
            set;
        }

        /// <summary>
        /// Enum-typed members deserialize as their zero value when absent from the payload.
        /// </summary>
        [DataMember]
        public LocalStorageMethod LocalStorageMethod { 
            get; 
            set;
        }

        [DataMember]
        public BackupFileFormatType BackupFileFormat { 
            get; 
            set;
        }


    }
}
