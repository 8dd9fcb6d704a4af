using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Scripts
{
    /// <summary>
    /// When a job's script runs.
    /// </summary>
    [DataContract]
    public enum ScriptType
    {
        [EnumMember]
        BeforeBackup = 0,

        [EnumMember]
        AfterBackup = 1
    }
}
