/*
 * Aes, 0, is what an unset field holds; members travel by name, so renaming one changes the
 * contract.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Compression
{
    /// <summary>
    /// Archive encryption method.
    /// </summary>
    [DataContract]
    public enum EncryptionMethod
    {
        [EnumMember]
        Aes = 0,

        [EnumMember]
        ZipCrypto = 1
    }
}
