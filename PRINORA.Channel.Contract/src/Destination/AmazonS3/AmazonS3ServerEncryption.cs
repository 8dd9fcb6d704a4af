/*
 * Server encryption choice stored as a byte; None is zero, so an unset value means no encryption
 * is selected.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Destination.AmazonS3
{
	/// <summary>
	/// Server encryption type
	/// </summary>
	public enum AmazonS3ServerEncryption : byte
	{		
		None = 0,

		[EnumMember(Value = "AES256")]
		AES256 = 1,

		[EnumMember(Value = "AWSKMS")]
		AWSKMS = 2
    }
}
