namespace Net.Tortevik.PRINORA.Context.Model.Destination.File
{
    /// <summary>
    /// The menu entry for a single backup file instead of a storage destination.
    /// </summary>
    public class FileDestinationTypeItemModel : DestinationTypeItemModel
    {
        public FileDestinationTypeItemModel(DestinationTypesModel owner)
            : base(owner, DestinationType.Unknown)
        {
        }

        public override string Caption => "File";
    }
}
