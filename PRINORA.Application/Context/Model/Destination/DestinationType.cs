namespace Net.Tortevik.PRINORA.Context.Model.Destination
{
    /// <summary>
    /// Kinds of storage a job writes backups to or restores them from; the numbers are those of
    /// the service's DestinationType. Unknown: none chosen (a restore from a single file).
    /// </summary>
    public enum DestinationType : short
    {
        Unknown = 0,
        Folder = 1,
        Ftp = 2,
        AmazonS3 = 3,
        Dropbox = 4,
        GoogleDrive = 5,
        OneDrive = 6,
        Box = 7,
        WindowsAzureBlob = 8,
        OneDriveForBusiness = 9,
        BackBlaze = 10,
        YandexDisk = 11,
        S3Compatible = 12
    }
}
