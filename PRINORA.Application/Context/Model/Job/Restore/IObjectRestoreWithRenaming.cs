namespace Net.Tortevik.PRINORA.Context.Model.Job.Restore
{
    /// <summary>
    /// Something restored under its own name or, when IsUseRenaming, under RenameTo.
    /// </summary>
    public interface IObjectRestoreWithRenaming
    {
        bool IsUseRenaming { get; set; }

        string RenameTo { get; set; }
    }
}
