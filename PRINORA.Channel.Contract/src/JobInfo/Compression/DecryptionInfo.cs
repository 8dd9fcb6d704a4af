/*
 * Decryption switch and password; unlike EncryptionInfo it carries no method or strength.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression {

    [DataContract]
    public class DecryptionInfo {

        [DataMember]
        public bool IsDecryptionEnabled {
            get;
            set;
        }

        [DataMember]
        public string Password {
            get;
            set;
        }
    }
}
