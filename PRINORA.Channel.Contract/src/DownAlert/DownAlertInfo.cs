/*
 * On/off switch for down alerts, plus the recipients held as a single string.
 */
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.DownAlert {

    [DataContract]
    public class DownAlertInfo {

        [DataMember]
        public bool IsActiveDownAlert {
            get;
            set;
        }

        /// <summary>
        /// One string rather than an array; no separator or format is enforced here.
        /// </summary>
        [DataMember]
        public string DownAlertEmailList {
            get;
            set;
        }

    }
}
