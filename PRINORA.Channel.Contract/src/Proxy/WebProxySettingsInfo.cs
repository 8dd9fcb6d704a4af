/*
 * Web proxy settings: an enabled flag, an address, default-credential use, a user name, a password
 * and a bypass flag. The FTP and SFTP proxy settings classes derive from this class.
 */
using System.Runtime.Serialization;

// ReSharper disable once CheckNamespace
namespace PRINORA.Channel.Contract.DataContract.Proxy
{
	[DataContract]
	public class WebProxySettingsInfo
	{
		[DataMember]
		public bool Enabled
		{
			get;
			set;
		}

		[DataMember]
		public string Address
		{
			get;
			set;
		}

		[DataMember]
		public bool UseDefaultCredentials
		{
			get;
			set;
		}

		[DataMember]
		public string UserName
		{
			get;
			set;
		}

		[DataMember]
		public string Password
		{
			get;
			set;
		}

		[DataMember]
		public bool Bypass
		{
			get;
			set;
		}

		/// <summary>
		/// User name and password are written only as their lengths, never as their text. A null
		/// one prints an empty value: a null password gives Password.Length: "" and "abc" gives
		/// "3".
		/// </summary>
		public override string ToString( )
		{
			return
				$"{nameof( Enabled )}: \"{Enabled}\"; " +
				$"{nameof( Address )}: \"{Address}\"; " +
				$"{nameof( UseDefaultCredentials )}: \"{UseDefaultCredentials}\"; " +
				$"{nameof( UserName )}.Length: \"{UserName?.Length}\"; " +
				$"{nameof( Password )}.Length: \"{Password?.Length}\"; " +
				$"{nameof( Bypass )}: \"{Bypass}\"";
		}
	}
}
