/*
 * Compression settings extending EncryptionInfo, so one object carries compression level, method
 * and priority together with the encryption flag, password, method and strength.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression {

    [DataContract]
    public class CompressionInfo : EncryptionInfo  {

        [DataMember]
        public CompressionLevel CompressionLevel {
            get; 
            set;
        }

        [DataMember]
        public CompressionMethod CompressionMethod { 
            get;
            set; 
        }

        [DataMember]
        public CompressionPriority CompressionPriority { 
            get; 
            set; 
        }

        [DataMember]
        public string CommandLine {
            get;
            set;
        }

        /// <summary>
        /// A separate flag; level, method and priority are serialized whatever it is set to.
        /// </summary>
        [DataMember]
        public bool Enabled { 
            get; 
            set; 
        }

        /// <summary>
        /// Null means no limit is set. Otherwise it is a long with no unit or range enforced here.
        /// </summary>
        [DataMember]
        public long? MaxFileSize { 
            get;
            set; 
        }
    }
}
