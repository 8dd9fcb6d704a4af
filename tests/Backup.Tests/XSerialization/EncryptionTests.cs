/*
 * Covers properties marked XmlEncryption. With encryption on, the value is stored as a key prefix
 * followed by ciphertext, and reading picks the key whose prefix the stored value carries. Keys
 * reach the serializer through its CreatePropertyProtectors event, and DefaultProtectedPrefix
 * chooses the key used for writing. Both the v2 and legacy paths are checked, as are the failures
 * for an unknown stored prefix and for a write prefix that has no key.
 */
using System;
using System.IO;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using Net.Tortevik.BackupCore.XSerialization;
using Xunit;

namespace Backup.Tests.XSerialization
{
    public class EncryptionTests
    {
        /// <summary>
        /// Two distinct 32-byte keys and one 16-byte IV, which every protector in these tests
        /// shares.
        /// </summary>
        private static readonly byte[] Key1 = Enumerable.Range(1, 32).Select(i => (byte)i).ToArray();
        private static readonly byte[] Key2 = Enumerable.Range(101, 32).Select(i => (byte)i).ToArray();
        private static readonly byte[] IV = Enumerable.Range(50, 16).Select(i => (byte)i).ToArray();

        /// <summary>
        /// Each (prefix, key) pair becomes one PropertyProtectorKeyInfo, added whenever the event
        /// is raised.
        /// </summary>
        private static XdSerializer NewSerializer(bool encrypt, string defaultPrefix, params (string prefix, byte[] key)[] keys)
        {
            var serializer = new XdSerializer(encrypt) { DefaultProtectedPrefix = defaultPrefix };
            serializer.CreatePropertyProtectors += (sender, e) =>
            {
                foreach (var k in keys)
                    e.PropertyProtectorKeys.Add(new PropertyProtectorKeyInfo { Prefix = k.prefix, Key = k.key, IV = IV });
            };
            return serializer;
        }

        [Fact]
        public void EncryptedPropertyIsWrittenBehindThePrefixAndReadBack()
        {
            var account = new Account { User = "backup", Password = "s3cret ü" };
            string xml;
            using (XdSerializer writer = NewSerializer(true, "k1:", ("k1:", Key1)))
                xml = XmlText.Write(writer, account);

            // The stored attribute must start with the write prefix and must not contain the plain
            // value. The unmarked user attribute stays readable.
            string stored = XElement.Parse(xml).Attribute("password").Value;
            Assert.StartsWith("k1:", stored);
            Assert.DoesNotContain("s3cret", stored);
            Assert.Equal("backup", XElement.Parse(xml).Attribute("user").Value);

            // A separate serializer built with the same prefix and key is expected to decrypt the
            // value, non-ASCII text included.
            using (XdSerializer reader = NewSerializer(true, "k1:", ("k1:", Key1)))
            {
                Account read = XmlText.ReadV2<Account>(reader, xml);
                Assert.Equal("s3cret ü", read.Password);
            }
        }

        [Fact]
        public void ReadingPicksTheProtectorByPrefix()
        {
            string xml;
            using (XdSerializer old = NewSerializer(true, "k1:", ("k1:", Key1)))
                xml = XmlText.Write(old, new Account { Password = "old" });

            // A serializer that now writes with k2 still reads values stored with k1.
            using (XdSerializer current = NewSerializer(true, "k2:", ("k1:", Key1), ("k2:", Key2)))
            {
                // Reading goes by the stored k1: prefix, not by DefaultProtectedPrefix, while new
                // writes use k2:. A key list holding both keys can therefore still read old
                // values.
                Assert.Equal("old", XmlText.ReadV2<Account>(current, xml).Password);
                Assert.StartsWith("k2:", XElement.Parse(XmlText.Write(current, new Account { Password = "new" })).Attribute("password").Value);
            }
        }

        [Fact]
        public void WithEncryptionOffValuesArePlain()
        {
            // Keys are registered but encrypt is false, so the password is expected in clear text
            // in both directions.
            using (XdSerializer serializer = NewSerializer(false, "k1:", ("k1:", Key1)))
            {
                string xml = XmlText.Write(serializer, new Account { Password = "plain" });
                Assert.Equal("plain", XElement.Parse(xml).Attribute("password").Value);
                Assert.Equal("plain", XmlText.ReadV2<Account>(serializer, xml).Password);
            }
        }

        [Fact]
        public void LegacyWriterAndReaderEncryptToo()
        {
            using (XdSerializer serializer = NewSerializer(true, "k1:", ("k1:", Key1)))
            {
                // With v2: false the legacy WriteXml is used, and the same prefixed, encrypted
                // attribute is expected.
                string xml = XmlText.Write(serializer, new Account { Password = "legacy" }, v2: false);
                Assert.StartsWith("k1:", XElement.Parse(xml).Attribute("password").Value);

                Account read;
                using (var reader = System.Xml.XmlReader.Create(new System.IO.StringReader(xml)))
                    read = serializer.ReadXml<Account>(reader);
                Assert.Equal("legacy", read.Password);
            }
        }

        [Fact]
        public void ReadersDecryptAnElementsText()
        {
            using (XdSerializer serializer = NewSerializer(true, "k1:", ("k1:", Key1)))
            {
                string stored = XElement.Parse(XmlText.Write(serializer, new Account { Password = "in text" })).Attribute("password").Value;
                // Moves the encrypted value from an attribute into element text under <login>, so
                // all three read entry points are tested on text content.
                string xml = new XElement("login", new XElement("password", stored)).ToString();

                using (var reader = XmlReader.Create(new StringReader(xml)))
                    Assert.Equal("in text", ((Login)serializer.ReadXml(reader, typeof(Login))).Password);
                using (var reader = XmlReader.Create(new StringReader(xml)))
                    Assert.Equal("in text", serializer.ReadXml<Login>(reader).Password);
                using (var reader = XmlReader.Create(new StringReader(xml)))
                    Assert.Equal("in text", serializer.ReadXml_v2<Login>(reader).Password);
            }
        }

        public class Login
        {
            [System.Xml.Serialization.XmlElement("password"), XmlEncryption("password")]
            public string Password { get; set; }
        }

        [Fact]
        public void ValueWhosePrefixHasNoProtectorFails()
        {
            using (XdSerializer serializer = NewSerializer(true, "k1:", ("k1:", Key1)))
            {
                // zz: matches no registered prefix, so reading is expected to throw with a message
                // that mentions the prefix.
                var ex = Assert.Throws<InvalidOperationException>(() =>
                    XmlText.ReadV2<Account>(serializer, "<account password=\"zz:AAAA\" />"));
                Assert.Contains("prefix", ex.Message);
            }
        }

        [Fact]
        public void WritingWithoutAKeyForTheDefaultPrefixFails()
        {
            // No key is registered for the write prefix missing:, so writing is expected to throw.
            using (XdSerializer serializer = NewSerializer(true, "missing:", ("k1:", Key1)))
                Assert.Throws<InvalidOperationException>(() => XmlText.Write(serializer, new Account { Password = "x" }));
        }
    }
}
