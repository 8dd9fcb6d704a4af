/*
 * Options for generating a SQL Server script. Most members are independent flags, each choosing
 * one category of objects or data to include. The rest set error handling and the SqlServerVersion
 * and TSqlEngineType the output targets. Flags absent from a payload deserialize as false, so a
 * sender must set every category it wants.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql {

    [DataContract]
    public class RemoteSqlBackupOptionInfo : BaseBackupOptionInfo {

        /// <summary>
        /// Every flag defaults to false, both on construction and when the member is missing from a
        /// payload.
        /// </summary>
        [DataMember]
        public bool ScriptDatabaseHeader { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptRolesAndUsers { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptSchemas { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptUserDefinedTypes { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptAssemblies { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptUserDefinedAggregates { 
            get; 
            set; 
        }

        [DataMember]
        public bool ScriptUserDefinedFunctionsAndProcedures { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptViews { 
            get;
            set;
        }

        /// <summary>
        /// Spelled ScriptTabes. The data member name follows the property, so renaming it changes
        /// the serialized contract.
        /// </summary>
        [DataMember]
        public bool ScriptTabes { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptData { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptIndexes { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptTriggers { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptFullTextCatalogs { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptCheckConstraints { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptCertificates { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptPermissions { 
            get;
            set;
        }

        [DataMember]
        public bool ScriptXmlSchemeCollection { 
            get;
            set;
        }

        [DataMember]
        public bool IncludeIfNotExists { 
            get; 
            set; 
        }

        [DataMember]
        public bool ContinueScriptingOnError { 
            get; 
            set; 
        }

        /// <summary>
        /// Enum-typed, so an omitted value arrives as that enum's zero member.
        /// </summary>
        [DataMember]
        public SqlServerVersion TargetVersion { 
            get; 
            set; 
        }

        [DataMember]
        public TSqlEngineType TargetEngineType { 
            get; 
            set; 
        }

        /// <summary>
        /// Also declared on AzureSqlBackupOptionsInfo, but separately, because this class derives
        /// directly from BaseBackupOptionInfo.
        /// </summary>
        [DataMember]
        public bool CreateSnapshot { 
            get; 
            set; 
        }
    }
}
