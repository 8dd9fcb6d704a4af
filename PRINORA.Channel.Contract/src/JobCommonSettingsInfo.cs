/*
 * A data contract for job-wide settings: a temporary folder path and a flag that tells whether
 * 7-Zip is installed.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobCommonSettingsInfo
    {
        [DataMember]
        public string TempFolder { get; set; }

        [DataMember]
        public bool IsInstalled7Zip { get; set; }
    }
}
