/*
 * Encryption settings that CompressionInfo inherits, so every compression contract also serializes
 * these four members.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression {

    [DataContract]
    public class EncryptionInfo {
        [DataMember]
        public bool IsEncryptionEnabled {
            get;
            set;
        }

        [DataMember]
        public string Password {
            get;
            set;
        }

        [DataMember]
        public EncryptionMethod EncryptionMethod {
            get;
            set;
        }

        /// <summary>
        /// Plain int with no range check, so any value the sender sets is accepted.
        /// </summary>
        [DataMember]
        public int EncryptionStrength {
            get;
            set;
        }
    }
}
