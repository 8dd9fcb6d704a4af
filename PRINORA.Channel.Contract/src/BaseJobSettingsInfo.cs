/*
 * A base data contract for job settings. It carries the fields that every job kind shares: the id,
 * job type, name, connection name and two VersionInfo values.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;
using PRINORA.Channel.Contract.DataContract.Maintenance;
using PRINORA.Channel.Contract.DataContract.Restore;

namespace PRINORA.Channel.Contract.DataContract
{
    /// <summary>
    /// The KnownType attributes let the data contract serializer accept a JobSettingInfo,
    /// RestoreJobSettingsInfo or MaintenanceJobSettingsInfo where this base type is declared.
    /// </summary>
    [DataContract]
    [KnownType(typeof(JobSettingInfo))]
    [KnownType(typeof(RestoreJobSettingsInfo))]
    [KnownType(typeof(MaintenanceJobSettingsInfo))]
    public class BaseJobSettingsInfo
    {
        [DataMember]
        public bool HasValue { get; set; }

        /// <summary>
        /// This is nullable, so settings can travel without a job id.
        /// </summary>
        [DataMember]
        public int? JobId { get; set; }

        [DataMember]
        public JobType JobType { get; set; }

        [DataMember]
        public string JobName { get; set; }

        /// <summary>
        /// Connection
        /// </summary>
        [DataMember]
        public string ConnectionName { get; set; }

        [DataMember]
        public VersionInfo ServiceVersion { get; set; }

        [DataMember]
        public VersionInfo Trace { get; set; }
    }
}
