using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.AdvancedLog;

namespace PRINORA.Channel.Contract.DataContract.AdvancedLog
{
	/// <summary>
	/// AdvancedLogInfo
	/// </summary>
	[DataContract]
	public class AdvancedLogInfo
	{
		/// <summary>
		/// IsActive
		/// </summary>
		[DataMember]
		public bool IsActive { get; set; }

		/// <summary>
		/// PathOfLog
		/// </summary>
		[DataMember]
		public string PathOfLog { get; set; }

		/// <summary>
		/// LogLevel
		/// </summary>
		[DataMember]
		public AdvancedLogLevel LogLevel { get; set; }
	}
}
