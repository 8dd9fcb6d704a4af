/*
 * PostgreSQL backup options: a set of boolean switches, a free-text encoding and custom argument,
 * and an integer lock wait timeout. All travel through BaseBackupOptionInfo as a known type.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PostgreSql {

    [DataContract]
    public class PostgreSqlBackupOptionsInfo : BaseBackupOptionInfo {

        [DataMember]
        public bool Data { 
            get; 
            set; 
        }

        [DataMember]
        public bool Blobs { 
            get; 
            set; 
        }

        [DataMember]
        public bool Clean { 
            get; 
            set; 
        }

        [DataMember]
        public bool Create { 
            get; 
            set; 
        }

        /// <summary>
        /// String, so null or empty are possible and nothing here checks the value.
        /// </summary>
        [DataMember]
        public string Encoding { 
            get; 
            set; 
        }

        /// <summary>
        /// Passed as raw text with no parsing or validation in this contract.
        /// </summary>
        [DataMember]
        public string CustomArgument { 
            get; 
            set; 
        }

        [DataMember]
        public bool Oids { 
            get; 
            set; 
        }

        [DataMember]
        public bool NoOwner { 
            get; 
            set; 
        }

        [DataMember]
        public bool Schema { 
            get; 
            set; 
        }

        [DataMember]
        public bool NoPrivileges { 
            get; 
            set; 
        }

        [DataMember]
        public bool IfExists { 
            get; 
            set; 
        }

        /// <summary>
        /// Plain int with no unit or range enforced here; 0 is what an absent value deserializes
        /// to.
        /// </summary>
        [DataMember]
        public int LockWaitTimeout { 
            get; 
            set; 
        }
    }
}
