/*
 * A database named by string, flagged as system or not.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup {

    [DataContract]
    public class DbInfo {

        [DataMember]
        public string Name {
            get;
            set;
        }

        [DataMember]
        public bool IsSystem {
            get;
            set;
        }
    }
}
