/*
 * Exercises version upgrading on read. A DefaultDocumentTransformer set to CurrentVersion 2 is
 * expected to ask its ITransformersProvider for an XSLT for each step up from a document's stored
 * version. Writing stamps the current version, so reading that output back asks for no step. The
 * provider stub loads each XSLT from a test data file and logs every request.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using Net.Tortevik.BackupCore.Legacy;
using Net.Tortevik.BackupCore.XSerialization;
using Xunit;

namespace Backup.Tests.XSerialization
{
    public class DocumentTransformerTests
    {
        /// <summary>
        /// Resolves the data folder next to the built test assembly, so the XML and XSLT files must
        /// be copied to the output directory.
        /// </summary>
        private static readonly string DataDir = Path.Combine(Path.GetDirectoryName(typeof(DocumentTransformerTests).Assembly.Location), "XSerialization", "Data");

        private class FileTransformers : ITransformersProvider
        {
            public readonly List<string> Asked = new List<string>();

            public string GetTransformationString(int oldVersion, int newVersion)
            {
                // The request is logged before the file is read, so a missing file still shows
                // which step was asked for.
                Asked.Add(oldVersion + "->" + newVersion);
                return File.ReadAllText(Path.Combine(DataDir, $"upgrade-{oldVersion}-{newVersion}.xslt"));
            }
        }

        private static XdSerializer NewSerializer(FileTransformers provider)
        {
            var serializer = new XdSerializer(false);
            // The transformer gets the serializer it serves, and the two root-attribute settings
            // give the namespace that holds the version attribute.
            serializer.DocumentTransformer = new DefaultDocumentTransformer(serializer, provider)
            {
                CurrentVersion = 2,
                VersionAttributeName = "version",
                RootAttributeNamespace = XdSerializer.TortevikNamespace,
                RootAttributeNamespaceValue = XdSerializer.TortevikSpace
            };
            return serializer;
        }

        [Fact]
        public void OldDocumentIsUpgradedWhileReading()
        {
            var provider = new FileTransformers();
            XdSerializer serializer = NewSerializer(provider);

            Connection read;
            using (XmlReader reader = XmlReader.Create(Path.Combine(DataDir, "connection-v1.xml")))
                read = serializer.ReadXml_v2<Connection>(reader);

            // A single logged call, 1->2, shows the v1 file was upgraded in one step before being
            // bound to Connection.
            Assert.Equal(new[] { "1->2" }, provider.Asked);
            Assert.Equal("db.local", read.Host);
            Assert.Equal(5432, read.Port);
            Assert.Equal("postgres", read.User);
        }

        [Fact]
        public void CurrentDocumentCarriesTheVersionAndIsReadWithoutUpgrade()
        {
            var provider = new FileTransformers();
            XdSerializer serializer = NewSerializer(provider);

            string xml = XmlText.Write(serializer, new Connection { Host = "h", Port = 1, User = "u" });
            Assert.Contains("tortevik:version=\"2\"", xml);

            Connection read = XmlText.ReadV2<Connection>(serializer, xml);
            // The empty log shows that a document already at CurrentVersion is bound without any
            // transformation.
            Assert.Empty(provider.Asked);
            Assert.Equal("h", read.Host);
            Assert.Equal("u", read.User);
        }
    }
}
