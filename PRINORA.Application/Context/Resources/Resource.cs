namespace Net.Tortevik.PRINORA.Context.Resources
{
    /// <summary>
    /// Texts the views show.
    /// </summary>
    public static class Resource
    {
        /// <summary>
        /// Confirmation asked before a job is deleted; {0} is the job name.
        /// </summary>
        public static string Ui_DeleteJobConfirmation1 => "Are you sure you want to delete the job \"{0}\"?";
    }

    /// <summary>
    /// Link tags the views add to the pages they open.
    /// </summary>
    public static class Links
    {
        public static string UtmJobLogWebLog => "utm_source=app&utm_medium=job_log&utm_campaign=web_log";
    }
}
