/*
 * A folder given by display name and path, both unchecked strings.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.FolderBackup {

    [DataContract]
    public class FolderInfo {

        [DataMember]
        public string Name {
            get;
            set;
        }

        [DataMember]
        public string Path {
            get;
            set;
        }

    }
}
