using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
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
        Full,

        /// <summary>
        /// Дифференциальный бэкап
        /// </summary>
        [EnumMember]
        Differential,

        /// <summary>
        /// Бэкап журнала транзакций
        /// </summary>
        [EnumMember]
        TransactionLog,

        /// <summary>
        /// Полный бэкап без резервирования всех файлов, вошедших в бэкап
        /// </summary>
        [EnumMember]
        FullCopyOnly,

        /// <summary>
        /// Numbered by position as 5, like Enum.BackupType.TranLogCopyOnly; inserting a member
        /// before it shifts it and Folder.
        /// </summary>
        [EnumMember]
        TransactionLogCopyOnly,

        /// <summary>
        /// Полный бэкап папки
        /// </summary>
        [EnumMember]
        Folder
    } 
}
