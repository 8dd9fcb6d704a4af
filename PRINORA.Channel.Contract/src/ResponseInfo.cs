/*
 * A generic wrapper for a service result, made of a Value, a success flag and an ErrorInfo. The
 * parameterless and value constructors mark success. The exception constructor and SetError record
 * a message built by the GetFullMessage extension.
 */
using System;
using Net.Tortevik.SqlBak.Tools;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
    [DataContract]
    public class ResponseInfo<T>
    {
        public ResponseInfo()
        {
            IsSuccess = true;
        }

        public ResponseInfo(T instanse) : this()
        {
            Value = instanse;
        }

        /// <summary>
        /// This does not chain to the parameterless constructor, so IsSuccess keeps its default of
        /// false.
        /// </summary>
        public ResponseInfo(Exception exception)
        {
            Error = new ErrorInfo
            {
                Message = exception.GetFullMessage(128, " > ")
            };
        }

        [DataMember]
        public T Value { get; set; }

        [DataMember]
        public bool IsSuccess { get; set; }

        [DataMember]
        public ErrorInfo Error { get; set; }


        /// <summary>
        /// Returns the same instance, so a call can be chained onto a new response and returned.
        /// </summary>
        public ResponseInfo<T> SetError(string message)
        {
            IsSuccess = false;
            Error = new ErrorInfo
            {
                Message = message
            };

            return this;
        }

        public  ResponseInfo<T> SetError(Exception exception)
        {
            SetError(exception.GetFullMessage(128, " > "));
            return this;
        }

        /// <summary>
        /// Error prints through ErrorInfo.ToString, giving for example Error: "Message: "x""; a
        /// null Error or Value prints as empty.
        /// </summary>
        public override string ToString() => $"{nameof(IsSuccess)}: {IsSuccess}; {nameof(Error)}: \"{Error}\"; {nameof(Value)}: \"{Value}\"";
    }
}
