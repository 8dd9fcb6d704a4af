/*
 * Byte-backed list of database server kinds, marked for data-contract serialization, which writes
 * each member by its name.
 */
using System.Runtime.Serialization;

namespace Tortevik.SqlServerMeta
{
    [DataContract]
    public enum ServerType : byte
    {
        [EnumMember]
        Undefined = 0,
        [EnumMember]
        LocalSqlServer = 1,
        [EnumMember]
        AzureSqlServer = 2,
        [EnumMember]
        RemoteSqlServer = 3,
        [EnumMember]
        MySqlServer = 4,
        [EnumMember]
        PhpMyAdminServer = 5,
        [EnumMember]
        PostgreSql = 6,
        /// <summary>
        /// A new member needs EnumMember to serialize and a case in GetFeatures, or that call
        /// throws.
        /// </summary>
        [EnumMember]
        AmazonRdsSqlServer = 7
    }
}
