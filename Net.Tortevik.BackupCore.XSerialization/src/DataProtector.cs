/*
 * Holds one Aes instance and one key and IV pair for its whole life, from the constructor until
 * Dispose. Each call builds a fresh encryptor or decryptor, runs the whole input through a single
 * TransformFinalBlock and then disposes the transform. The string pair uses the stored key
 * directly. The byte pair uses a 32-byte key stretched from a caller-supplied name. Every call
 * reuses the stored IV, so a value decrypts only under the same key pair and name it was written
 * with.
 */
using System;
using System.Security.Cryptography;
using System.Text;

namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// AES (CBC, PKCS7) under one EncryptionKey. Text is UTF-8 in and Base64 out; the named-key
    /// forms derive the key from the name (PBKDF2, the IV as salt).
    /// </summary>
    internal class DataProtector : IDataProtector
    {
        private readonly EncryptionKey _encryptionKey;
        private readonly Aes _aes;

        public DataProtector(EncryptionKey encryptionKey)
        {
            _encryptionKey = encryptionKey ?? throw new ArgumentNullException(nameof(encryptionKey));
            _aes = Aes.Create();
        }

        public byte[] Encrypt(string key, byte[] data)
        {
            using (ICryptoTransform transform = _aes.CreateEncryptor(DeriveKey(key), _encryptionKey.IV))
                return transform.TransformFinalBlock(data, 0, data.Length);
        }

        public string Encrypt(string data)
        {
            byte[] plain = Encoding.UTF8.GetBytes(data);
            using (ICryptoTransform transform = _aes.CreateEncryptor(_encryptionKey.Key, _encryptionKey.IV))
                return Convert.ToBase64String(transform.TransformFinalBlock(plain, 0, plain.Length));
        }

        public byte[] Decrypt(string key, byte[] data)
        {
            using (ICryptoTransform transform = _aes.CreateDecryptor(DeriveKey(key), _encryptionKey.IV))
                return transform.TransformFinalBlock(data, 0, data.Length);
        }

        public string Decrypt(string data)
        {
            byte[] cipher = Convert.FromBase64String(data);
            using (ICryptoTransform transform = _aes.CreateDecryptor(_encryptionKey.Key, _encryptionKey.IV))
                return Encoding.UTF8.GetString(transform.TransformFinalBlock(cipher, 0, cipher.Length));
        }

        private byte[] DeriveKey(string key)
        {
            // The iteration count and the stored IV as salt both feed the derivation, so changing
            // either makes earlier named-key output unreadable; GetBytes(32) gives a 256-bit AES
            // key.
            using (var kdf = new Rfc2898DeriveBytes(key, _encryptionKey.IV, 10000))
                return kdf.GetBytes(32);
        }

        public void Dispose()
        {
            _aes.Dispose();
        }
    }
}
