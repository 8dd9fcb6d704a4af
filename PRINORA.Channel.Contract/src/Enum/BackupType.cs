using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption;


namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// BackupType
    /// </summary>
    [DataContract]
    public enum BackupType : byte
	{
        /// <summary>
        /// Сначала идет неизвестный тип
        /// </summary>
        [EnumMember]
        Unknown = 0,

        /// <summary>
        /// Полный бэкап базы данных SQL Server
        /// </summary>
        [EnumMember]
        Full = 1,

        /// <summary>
        /// Дифференциальный бэкап
        /// </summary>
        [EnumMember]
        Diff = 2,

        /// <summary>
        /// Бэкап журнала транзакций
        /// </summary>
        [EnumMember]
        TranLog = 3,

        /// <summary>
        /// Бэкап копии базы 
        /// </summary>
        [EnumMember]
        FullCopyOnly = 4,

        /// <summary>
        /// Бэкап копии журнала 
        /// </summary>
        [EnumMember]
        TranLogCopyOnly = 5
    }
}
