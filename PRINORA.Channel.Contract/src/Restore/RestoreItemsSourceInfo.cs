/*
 * Wraps an array of restore item sources, one entry per backed-up object.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Restore
{
	[DataContract]
	public class RestoreItemsSourceInfo
	{
		[DataMember]
		public RestoreItemSourceInfo[] Items
		{
			get;
			set;
		}
	}
}
