/*
 * A data contract for an error message; ToString puts the message in quotes after a label.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ErrorInfo
    {
        [DataMember]
        public string Message { get; set; }

        public override string ToString() => $"Message: \"{Message}\"";
    }
}
