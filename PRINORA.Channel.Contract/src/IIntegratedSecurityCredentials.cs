using Tortevik.SqlServerMeta;

namespace PRINORA.Channel.Contract.DataContract
{
    /// <summary>
    /// Shared shape for credentials that may use Windows integrated security.
    /// </summary>
    public interface IIntegratedSecurityCredentials
    {
        string Domain { get; set; }

        string UserName { get; set; }

        string Password { get; set; }

        /// <summary>
        /// Carried beside ProcessId, which on its own turns integrated security on when non-null.
        /// </summary>
        bool IsIntegratedSecurity { get; set; }

        /// <summary>
        /// This property is used for turning of IntegratedSecurity. If it is non-null integerated security will be on.
        /// </summary>
        int? ProcessId { get; set; }
    }
}
