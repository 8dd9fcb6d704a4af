using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.AdvancedLog
{
	/// <summary>
	/// AdvancedLogLevel
	/// </summary>
	[DataContract]
	public enum AdvancedLogLevel : byte
	{
		/// <summary>
		/// Напрмер, Debug => FileOutput.MinLevel = "Debug";
		/// </summary>
		[EnumMember]
		Debug,

		/// <summary>
		/// Например, Trace => FileOutput.MinLevel = "Trace";		
		/// </summary>
		[EnumMember]
		Trace
	}
}
