using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// JobStatus
    /// </summary>
    [DataContract]
    public enum JobStatus : byte
	{
		/// <summary>
		/// Не дала результата
		/// </summary>
		[EnumMember]
		Unknown = 0,

		/// <summary>
		/// Выполняется в данный момент
		/// </summary>
		[EnumMember]
		Running = 1,

		/// <summary>
		/// Задача успешно выполнена
		/// </summary>
		[EnumMember]
		Success = 2,

		/// <summary>
		/// Задача выполнена с ошибкой
		/// </summary>
		[EnumMember]
		Failed = 3
	}
}
