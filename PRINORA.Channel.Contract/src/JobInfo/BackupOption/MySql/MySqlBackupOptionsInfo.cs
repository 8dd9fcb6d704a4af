/*
 * MySQL backup options that travel polymorphically through BaseBackupOptionInfo. Most members are
 * independent booleans that switch parts of the dump on or off. Beside them sit a header comment,
 * a compatibility enum and a SQL type enum shared with the phpMyAdmin options, a packet size, and
 * free-form extra parameters. Booleans absent from a payload deserialize as false, since
 * DataContractSerializer runs no constructor.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PhpMyAdmin;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.MySql {

    /// <summary>
    /// Registered as a known type on BaseBackupOptionInfo, which is what lets it survive being sent
    /// through a base-typed member.
    /// </summary>
    [DataContract]
    public class MySqlBackupOptionsInfo : BaseBackupOptionInfo {

        /// <summary>
        /// Nullable because not supported for older MySql
        /// </summary>
        [DataMember]
        public bool? SqlColumnStatistics { get; set; }

        [DataMember]
        public string SqlHeaderComment { 
            get; 
            set; 
        }

        [DataMember]
        public bool SqlIncludeComments { get; set; }

        [DataMember]
        public bool SqlUseTransaction { get; set; }

        [DataMember]
        public bool SqlDisableFk { get; set; }

        [DataMember]
        public MySqlCompatibility SqlCompatibility { get; set; }

        [DataMember]
        public bool SqlDropDatabase { get; set; }

        [DataMember]
        public bool SqlStructure { get; set; }

        [DataMember]
        public bool SqlDropTable { get; set; }

        /// <summary>
        /// Spelled SqlIfNoExists here but SqlIfNotExists in PhpMyAdminBackupOptionsInfo. Each data
        /// member name follows its property name, so copying between the two classes must map them
        /// explicitly.
        /// </summary>
        [DataMember]
        public bool SqlIfNoExists { get; set; }

        [DataMember]
        public bool SqlBackQuotes { get; set; }

        [DataMember]
        public bool SqlProcedureFunction { get; set; }

        [DataMember]
        public bool SqlDates { get; set; }

        [DataMember]
        public bool SqlData { get; set; }
        #region Not supported for version 10 and above
        [DataMember]
        public bool SqlColumns { get; set; }
        [DataMember]
        public bool SqlExtended { get; set; }
        [DataMember]
        public bool SqlDelayed { get; set; }
        [DataMember]
        public bool SqlIgnore { get; set; }
        #endregion
        [DataMember]
        public bool SqlHexForBlob { get; set; }
        [DataMember]
        public PhpMyAdminSqlType SqlType { get; set; }

        /// <summary>
        /// A ushort, so it cannot be negative and is capped at 65535.
        /// </summary>
        [DataMember]
        public ushort MaxAllowedPacket { 
            get; 
            set; 
        }

        [DataMember]
        public bool NoCreateDatabaseStatement { 
            get;
            set; 
        }

        [DataMember]
        public bool LockTables { 
            get; 
            set; 
        }

        /// <summary>
        /// Free text passed as-is; null and empty are both possible and nothing here validates it.
        /// </summary>
        [DataMember]
        public string ExtraCommandLineParameters { 
            get;
            set; 
        }

        [DataMember]
        public bool PasswordInEnv {
            get; 
            set; 
        }

        [DataMember]
        public bool Events {
            get;
            set;
        }
    }
}
