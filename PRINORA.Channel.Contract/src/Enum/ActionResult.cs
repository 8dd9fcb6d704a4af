using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// ActionResult
    /// </summary>
    [DataContract]
    public enum ActionResult : byte
    {
        /// <summary>
        /// Результат действия неизвестен
        /// </summary>
        [EnumMember]
        Unknown = 0,

        /// <summary>
        /// Действие прошло успешно
        /// </summary>
        [EnumMember]
        Success,

        /// <summary>
        /// Действие было отменено
        /// </summary>
        [EnumMember]
        Cancelled,

        /// <summary>
        /// Во время выполнения действия случились ошибки
        /// </summary>
        [EnumMember]
        Failed
    }
}
