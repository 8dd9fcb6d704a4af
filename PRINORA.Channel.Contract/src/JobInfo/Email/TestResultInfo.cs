/*
 * Outcome of a test: a success flag and a message string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.JobInfo.Email {

     [DataContract]
     public class TestResultInfo {

         [DataMember]
         public bool IsSuccess { 
             get; 
             set; 
         }

         [DataMember]
         public string Message { 
             get; 
             set; 
         }

     }
}
