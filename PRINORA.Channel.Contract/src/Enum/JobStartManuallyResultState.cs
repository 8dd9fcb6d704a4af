using System;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// A bit-flag enum: reasons combine, e.g. DbListEmpty with DestinationListEmpty gives 6. None
    /// (0) means start was allowed; new values must be powers of two.
    /// </summary>
    [DataContract]
    [Flags]
    public enum JobStartManuallyResultState
    {
        [EnumMember]
        None = 0,

        /// <summary>
        /// Есть уже запущенная задача
        /// </summary>
        [EnumMember]
        RunningJob = 1,

        /// <summary>
        /// Не указан список БД
        /// </summary>
        [EnumMember]
        DbListEmpty = 2,

        /// <summary>
        /// Не указаны хранилища для бэкапов
        /// </summary>
        [EnumMember]
        DestinationListEmpty = 4
    }
}
