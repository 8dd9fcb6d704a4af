namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// Key and IV of a DataProtector.
    /// </summary>
    internal class EncryptionKey
    {
        public EncryptionKey(byte[] iv, byte[] key)
        {
            IV = iv;
            Key = key;
        }

        public byte[] IV { get; private set; }

        public byte[] Key { get; private set; }
    }
}
