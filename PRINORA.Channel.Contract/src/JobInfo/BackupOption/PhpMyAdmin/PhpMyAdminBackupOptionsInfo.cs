/*
 * phpMyAdmin export options sharing many member names with MySqlBackupOptionsInfo. Each class
 * declares its own copies rather than inheriting, so the two sets are serialized and changed
 * independently. It adds auto-increment, query size, charset and server compression settings, and
 * uses MySqlCompatibility from the MySql namespace.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.MySql;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.PhpMyAdmin {

    [DataContract]
    public class PhpMyAdminBackupOptionsInfo : BaseBackupOptionInfo {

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
        /// Spelled differently from SqlIfNoExists in the MySQL options, so the wire names differ
        /// too.
        /// </summary>
        [DataMember]
        public bool SqlIfNotExists { get; set; }

        /// <summary>
        /// Present only here, not in the MySQL options.
        /// </summary>
        [DataMember]
        public bool SqlAutoIncrement { get; set; }

        [DataMember]
        public bool SqlBackQuotes { get; set; }

        [DataMember]
        public bool SqlProcedureFunction { get; set; }

        [DataMember]
        public bool SqlDates { get; set; }

        [DataMember]
        public bool SqlData { get; set; }

        [DataMember]
        public bool SqlColumns { get; set; }

        [DataMember]
        public bool SqlExtended { get; set; }

        /// <summary>
        /// An int with no range check, unlike the ushort packet size in the MySQL options.
        /// </summary>
        [DataMember]
        public int SqlMaxQuerySize { 
            get; 
            set; 
        }

        [DataMember]
        public bool SqlDelayed { get; set; }

        [DataMember]
        public bool SqlIgnore { get; set; }

        [DataMember]
        public bool SqlHexForBlob { get; set; }

        [DataMember]
        public PhpMyAdminSqlType SqlType { get; set; }

        /// <summary>
        /// Enum, so a missing value deserializes as the zero member.
        /// </summary>
        [DataMember]
        public PhpMyAdminFileCharSet CharSet { 
            get;
            set; }

        [DataMember]
        public bool ServerCompression { get; set; }
    }
}
