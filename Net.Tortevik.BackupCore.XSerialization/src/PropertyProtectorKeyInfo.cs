namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// One key for protected properties: values encrypted with it are written behind Prefix.
    /// Key and IV are those of the symmetric cipher (AES: a 16, 24 or 32 byte key, a 16 byte IV).
    /// </summary>
    public class PropertyProtectorKeyInfo
    {
        public string Prefix { get; set; }

        public byte[] IV { get; set; }

        public byte[] Key { get; set; }
    }
}
