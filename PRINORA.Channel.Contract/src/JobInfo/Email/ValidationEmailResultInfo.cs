/*
 * Plain email validation result, carrying no data contract attributes.
 */
namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email {
    public class ValidationEmailResultInfo {

        public EmailState EmailState { get; set; }

        public string Email{ get; set; }
        public string Reason { get; set; }
    }
}
