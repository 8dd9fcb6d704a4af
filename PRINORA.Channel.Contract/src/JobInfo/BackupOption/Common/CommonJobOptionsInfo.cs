/*
 * Base job options: a web log publish flag and the URI as a separate, unchecked string.
 */
using System.Runtime.Serialization;


namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Common {

    [DataContract]
    public class CommonJobOptionsInfo {

        [DataMember]
        public bool PublishWebLog { 
            get; 
            set; 
        }

        [DataMember]
        public string WebLogUri { 
            get;
            set;
        }
    }
}
