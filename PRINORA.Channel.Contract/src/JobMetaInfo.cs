/*
 * A data contract that carries only a job's name and JobType.
 */
using System.Runtime.Serialization;
using PRINORA.Channel.Contract.DataContract.Enum;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class JobMetaInfo
    {
		[DataMember]
		public string Name { get; set; }

		[DataMember]
		public JobType JobType { get; set; }
	}
}
