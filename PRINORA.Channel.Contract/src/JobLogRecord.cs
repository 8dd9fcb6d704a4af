/*
 * A data contract for one job log line: id, timestamp, message text, message key, a
 * string-to-string parameter dictionary and a MessageType.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobLogRecord
    {
        [DataMember]
		public long Id { get; set; }

        [DataMember]
		public DateTime TimeStamp { get; set; }

        [DataMember]
		public string MessageText { get; set; }

        [DataMember]
		public string MessageKey { get; set; }

        [DataMember]
		public Dictionary<string, string> Parameter { get; set; }

        [DataMember]
		public MessageType MessageType { get; set; }
    }
}
