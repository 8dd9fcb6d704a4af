using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace Net.Tortevik.PRINORA.Context.Model.JobDetailLog
{
    /// <summary>
    /// One line of a run's log.
    /// </summary>
    public class JobLogDetailsItemModel : BaseModel
    {
        public JobLogDetailsItemModel(JobLogRecord record)
        {
            Id = record.Id;
            TimeStamp = record.TimeStamp;
            MessageType = record.MessageType;
            Message = string.IsNullOrEmpty(record.MessageText) ? record.MessageKey : record.MessageText;
        }

        public long Id { get; }

        public DateTime TimeStamp { get; }

        public EnumValueModel<MessageType> MessageType { get; }

        public string Message { get; }

        /// <summary>
        /// The line as copied and exported: time, type and message separated by tabs.
        /// </summary>
        public override string ToString() => $"{TimeStamp}\t[{MessageType.Name}]\t{Message}";
    }
}
