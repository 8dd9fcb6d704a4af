namespace Net.Tortevik.PRINORA.Context.Model.Job
{
    /// <summary>
    /// The state of a job or of one of its runs, as the service reports it.
    /// </summary>
    public enum JobRunStatus
    {
        Unknown = 0,
        Running = 1,
        Success = 2,
        Failed = 3
    }
}
