/*
 * Turns one ScriptInfo from the service into a bindable model and back. Text, stop-on-failure
 * flag, timeout and script type are editable, while BackupTypes is kept as received. Clone
 * round-trips through ToInfo and the constructor.
 */
using System;
using Net.Tortevik.PRINORA.Context.Model.Common;
using PRINORA.Channel.Contract.DataContract.JobInfo.Scripts;

namespace Net.Tortevik.PRINORA.Context.Model.Job.JobInfo.Scripts
{
    /// <summary>
    /// A custom script a job runs. Cloneable, so the script window edits a copy.
    /// </summary>
    public class ScriptInfoModel : BaseModel, ICloneable
    {
        private string _text;
        private bool _stopOnFailed;
        private TimeSpan _timeout;
        private ScriptType _scriptType;

        public ScriptInfoModel(ScriptInfo info)
        {
            _text = info?.Text;
            _stopOnFailed = info?.StopOnFailed ?? false;
            // With no info, the timeout is TimeSpan.Zero and the script type takes its default
            // value.
            _timeout = info?.Timeout ?? TimeSpan.Zero;
            _scriptType = info?.ScriptType ?? default(ScriptType);
            // The array reference is kept as is, and ToInfo and Clone pass that same reference on,
            // so a clone shares the array with the original.
            BackupTypes = info?.BackupTypes;
        }

        public string Text { get => _text; set => SetProperty(ref _text, value); }

        public bool StopOnFailed { get => _stopOnFailed; set => SetProperty(ref _stopOnFailed, value); }

        public TimeSpan Timeout { get => _timeout; set => SetProperty(ref _timeout, value); }

        public ScriptType ScriptType { get => _scriptType; set => SetProperty(ref _scriptType, value); }

        public global::PRINORA.Channel.Contract.DataContract.BackupType[] BackupTypes { get; }

        public ScriptInfo ToInfo() =>
            new ScriptInfo
            {
                Text = Text,
                StopOnFailed = StopOnFailed,
                Timeout = Timeout,
                ScriptType = ScriptType,
                BackupTypes = BackupTypes
            };

        public object Clone() => new ScriptInfoModel(ToInfo());
    }
}
