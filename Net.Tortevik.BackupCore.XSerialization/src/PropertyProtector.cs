using System;
using System.Collections.Concurrent;
using System.Linq;

namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// Turns the text of [XmlEncryption] properties into stored text and back: set Value and read
    /// EncryptedValue when writing, set EncryptedValue and read Value when reading. Stored text is
    /// the protector's prefix followed by the cipher text; writing uses the protector of
    /// DefaultProtectedPrefix, reading the one whose prefix the text starts with. With
    /// EncryptProtectedProperties off, values pass through unchanged.
    /// </summary>
    internal class PropertyProtector : IDisposable
    {
        private string _value;
        private string _encryptedValue;

        public PropertyProtector(bool encryptProtectedProperties, string defaultProtectedPrefix)
        {
            EncryptProtectedProperties = encryptProtectedProperties;
            DefaultProtectedPrefix = defaultProtectedPrefix;
            DataProtectors = new ConcurrentDictionary<string, IDataProtector>();
        }

        public bool EncryptProtectedProperties { get; set; }

        public string DefaultProtectedPrefix { get; set; }

        /// <summary>
        /// Keyed by prefix.
        /// </summary>
        public ConcurrentDictionary<string, IDataProtector> DataProtectors { get; private set; }

        public string Value
        {
            get { return _value; }
            set
            {
                _value = value;
                _encryptedValue = value == null || !EncryptProtectedProperties ? value : Protect(value);
            }
        }

        public string EncryptedValue
        {
            get { return _encryptedValue; }
            set
            {
                _encryptedValue = value;
                // Empty stored text carries no prefix and reads as empty; the reader also passes
                // the empty placeholder of an element property through here before its text.
                _value = string.IsNullOrEmpty(value) || !EncryptProtectedProperties ? value : Unprotect(value);
            }
        }

        private string Protect(string value)
        {
            IDataProtector protector;
            if (DefaultProtectedPrefix == null || !DataProtectors.TryGetValue(DefaultProtectedPrefix, out protector))
                throw new InvalidOperationException("No data protector for the default protected prefix \"" + DefaultProtectedPrefix + "\"");
            return DefaultProtectedPrefix + protector.Encrypt(value);
        }

        private string Unprotect(string value)
        {
            // The longest matching prefix wins, so "a" and "ab" can both be prefixes.
            string prefix = DataProtectors.Keys
                .Where(x => value.StartsWith(x, StringComparison.Ordinal))
                .OrderByDescending(x => x.Length)
                .FirstOrDefault();
            if (prefix == null)
                throw new InvalidOperationException("No data protector for the prefix of the protected value");
            return DataProtectors[prefix].Decrypt(value.Substring(prefix.Length));
        }

        public void Dispose()
        {
            foreach (IDataProtector protector in DataProtectors.Values)
                protector.Dispose();
            DataProtectors.Clear();
        }
    }
}
