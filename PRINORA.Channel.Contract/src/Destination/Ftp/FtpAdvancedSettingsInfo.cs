using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract.Destination.Ftp
{
    /// <summary>
    /// FtpAdvancedSettingsInfo
    /// </summary>
    [DataContract]
    public class FtpAdvancedSettingsInfo
    {
		/// <summary>
		/// ConnectPassiveLater
		/// </summary>
		[DataMember]
		public bool ConnectPassiveLater { get; set; }

		/// <summary>
		/// DisableInvalidPassiveModeAddressWorkaround
		/// </summary>
		[DataMember]
		public bool DisableInvalidPassiveModeAddressWorkaround { get; set; }

		/// <summary>
		/// EnableControlConnectionFlushing
		/// </summary>
		[DataMember]
		public bool EnableControlConnectionFlushing { get; set; }

		/// <summary>
		/// PauseBeforeUploadClose
		/// </summary>
		[DataMember]
		public bool PauseBeforeUploadClose { get; set; }

		/// <summary>
		/// UseLargeBuffers
		/// </summary>
		[DataMember]
		public bool UseLargeBuffers { get; set; }

		/// <summary>
		/// PreferedSshHostKeyAlgorithm
		/// </summary>
		[DataMember]
		public SshHostKeyAlgorithm PreferedSshHostKeyAlgorithm { get; set; }
		
		/// <summary>
		/// Kept beside PreferedSshHostKeyAlgorithm as a separate string member; both go over the
		/// wire.
		/// </summary>
		[DataMember]
		public string HostKeyAlgorithms { get; set; }

		/// <summary>
		/// EnableMlst
		/// </summary>
		[DataMember]
		public bool EnableMlst { get; set; }
	}
}
