/*
 * Versions are numbered in release order from 1, so a larger value is a later release; Unknown, 0,
 * is what an unset field holds.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption.Sql
{
    /// <summary>
    /// SQL Server version of a server or of a generated script.
    /// </summary>
    [DataContract]
    public enum SqlServerVersion
    {
        [EnumMember]
        Unknown = 0,

        [EnumMember]
        SqlServer2005 = 1,

        [EnumMember]
        SqlServer2008 = 2,

        [EnumMember]
        SqlServer2008R2 = 3,

        [EnumMember]
        SqlServer2012 = 4,

        [EnumMember]
        SqlServer2014 = 5,

        [EnumMember]
        SqlServer2016 = 6,

        [EnumMember]
        SqlServer2017 = 7,

        [EnumMember]
        SqlServer2019 = 8,

        /// <summary>
        /// A newer version keeps that order only if it takes the next number after this one.
        /// </summary>
        [EnumMember]
        SqlServer2022 = 9
    }
}
