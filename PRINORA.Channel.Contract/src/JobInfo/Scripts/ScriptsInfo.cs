/*
 * Enable flag with separate Before and After ScriptInfo arrays.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Scripts {

    [DataContract]
    public class ScriptsInfo {

        [DataMember]
        public bool IsEnabled { 
            get; 
            set; 
        }

        /// <summary>
        /// Either array is null after deserialization if the sender omitted it.
        /// </summary>
        [DataMember]
        public ScriptInfo[] After {
            get;
            set;
        }
        
        [DataMember]
        public ScriptInfo[] Before {
            get;
            set;
        }
    }
}
