using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// SSH host key algorithm an SFTP connection prefers; Default leaves the choice to the server.
    /// </summary>
    [DataContract]
    public enum SshHostKeyAlgorithm
    {
        [EnumMember]
        Default = 0,

        [EnumMember]
        SshRsa = 1,

        [EnumMember]
        SshDss = 2,

        [EnumMember]
        EcdsaSha2Nistp256 = 3,

        [EnumMember]
        SshEd25519 = 4
    }
}
