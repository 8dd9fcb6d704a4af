/*
 * Exercises XdSerializer on JobSettings. The v2 writer and reader round-trip a full object graph,
 * and the v2 XElement overload fills an existing object and lets a GetArrayItemType handler choose
 * item types. The legacy WriteXml and ReadXml pair also round-trips and skips elements that have
 * no matching property. NewJob builds the sample graph and XmlText handles the string conversion.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using Net.Tortevik.BackupCore.XSerialization;
using Xunit;

namespace Backup.Tests.XSerialization
{
    public class XdSerializerTests
    {
        /// <summary>
        /// Note holds &lt; and &amp; to test escaping. The first Target keeps the default port and
        /// the second does not. Extra is empty so that SkipEmpty has something to skip.
        /// </summary>
        private static JobSettings NewJob() => new JobSettings
        {
            Name = "nightly",
            Note = "a < b & c",
            Started = new DateTime(2024, 5, 6, 7, 8, 9),
            Target = new Target { Path = "/backups", Port = 2121 },
            Shape = new Circle { Size = 1.5 },
            Databases = new List<string> { "sales", "stock" },
            Ports = new[] { 21, 22 },
            Targets = new List<Target> { new Target { Path = "a" }, new Target { Path = "b", Port = 990 } },
            Extra = new List<string>()
        };

        [Fact]
        public void WriteXmlV2ThenReadXmlV2RoundTripsTheGraph()
        {
            var job = NewJob();
            var serializer = new XdSerializer(false);

            string xml = XmlText.Write(serializer, job);
            JobSettings read = XmlText.ReadV2<JobSettings>(serializer, xml);

            XElement root = XElement.Parse(xml);
            Assert.Equal("job", root.Name.LocalName);
            // Default values are left out; an empty SkipEmpty array is not written.
            Assert.Null(root.Attribute("retries"));
            // Target a keeps port 21, its default, so no port attribute is written for it.
            Assert.Null(root.Element("targets").Elements("target").First().Attribute("port"));
            Assert.Null(root.Element("extra"));
            // Each serialization callback is expected to fire once for a single write.
            Assert.Equal(1, job.Serializing);
            Assert.Equal(1, job.Serialized);

            Assert.Equal("nightly", read.Name);
            Assert.Equal(3, read.Retries);
            Assert.Equal("a < b & c", read.Note);
            Assert.Equal(job.Started, read.Started);
            Assert.Equal("/backups", read.Target.Path);
            Assert.Equal(2121, read.Target.Port);
            Assert.IsType<Circle>(read.Shape);
            Assert.Equal(1.5, read.Shape.Size);
            Assert.Equal(new[] { "sales", "stock" }, read.Databases);
            Assert.Equal(new[] { 21, 22 }, read.Ports);
            Assert.Equal(new[] { "a", "b" }, read.Targets.Select(t => t.Path));
            // The missing port on target a is read back as the property's initial value of 21.
            Assert.Equal(new[] { 21, 990 }, read.Targets.Select(t => t.Port));
            // Extra was written as nothing, so it reads back as null, not as an empty list.
            Assert.Null(read.Extra);
            Assert.Equal(1, read.Deserialized);
        }

        [Fact]
        public void ReadXmlV2FromAnXElementFillsTheGivenObject()
        {
            var serializer = new XdSerializer(false);
            XElement root = XElement.Parse(XmlText.Write(serializer, NewJob()));

            // Retries starts at 7 so the test can tell a kept value from one reset to the default
            // of 3.
            var read = new JobSettings { Retries = 7 };
            serializer.ReadXml_v2(root, ref read);

            Assert.Equal("nightly", read.Name);
            // The attribute is missing (it held the default), so the object's own value stays.
            Assert.Equal(7, read.Retries);
            Assert.Equal(new[] { "sales", "stock" }, read.Databases);
        }

        [Fact]
        public void ReadXmlV2AppendsItemsToAnExistingArray()
        {
            var serializer = new XdSerializer(false);
            var read = new JobSettings { Ports = new[] { 1 } };
            serializer.ReadXml_v2(XElement.Parse("<job><ports><port>2</port><port>3</port></ports></job>"), ref read);

            // Items are expected to be added after the array's existing 1, giving 1, 2, 3, rather
            // than replacing it.
            Assert.Equal(new[] { 1, 2, 3 }, read.Ports);
        }

        [Fact]
        public void ReadXmlV2FromAnXElementTakesTheItemTypeFromTheHandler()
        {
            var serializer = new XdSerializer(false);
            // The handler forces every array item to SecureTarget, and the test expects that type
            // in Targets instead of the declared Target.
            serializer.GetArrayItemType += (sender, e) => e.Result = typeof(SecureTarget);
            var read = new JobSettings();
            serializer.ReadXml_v2(XElement.Parse("<job><targets><target path=\"a\" /></targets></job>"), ref read);

            Assert.Equal("a", Assert.IsType<SecureTarget>(Assert.Single(read.Targets)).Path);
        }

        [Fact]
        public void LegacyWriteXmlThenReadXmlRoundTrips()
        {
            var serializer = new XdSerializer(false);
            var job = new JobSettings
            {
                Name = "legacy",
                Note = "text",
                Target = new Target { Path = "/t", Port = 990 },
                Databases = new List<string> { "one", "two" }
            };

            // The legacy pair is checked on attributes, a nested element with its own attributes,
            // and a plain list.
            string xml = XmlText.Write(serializer, job, v2: false);
            JobSettings read;
            using (XmlReader reader = XmlReader.Create(new StringReader(xml)))
                read = serializer.ReadXml<JobSettings>(reader);

            Assert.Equal("legacy", read.Name);
            Assert.Equal("text", read.Note);
            Assert.Equal("/t", read.Target.Path);
            Assert.Equal(990, read.Target.Port);
            Assert.Equal(new[] { "one", "two" }, read.Databases);
        }

        [Fact]
        public void LegacyReadXmlSkipsUnknownElements()
        {
            var serializer = new XdSerializer(false);
            // <unknown> maps to no property and has a child of its own, so the reader must skip
            // the whole subtree to reach <note>.
            const string xml = "<job name=\"n\"><unknown><deep>x</deep></unknown><note>kept</note></job>";
            JobSettings read;
            using (XmlReader reader = XmlReader.Create(new StringReader(xml)))
                read = (JobSettings)serializer.ReadXml(reader, typeof(JobSettings));

            Assert.Equal("n", read.Name);
            Assert.Equal("kept", read.Note);
        }

        [Fact]
        public void LegacyReadXmlSkipsAnUnknownLastChildAndReadsTheNextSibling()
        {
            var serializer = new XdSerializer(false);
            // <future> is the last child of <target>, so <databases> after it belongs to the job again.
            const string xml = "<job><target path=\"/t\"><future>x</future></target><databases><db>one</db></databases></job>";
            // Both the Type overload and the generic ReadXml overload must handle a skip that ends
            // at a closing tag.
            using (XmlReader reader = XmlReader.Create(new StringReader(xml)))
                Assert.Equal(new[] { "one" }, ((JobSettings)serializer.ReadXml(reader, typeof(JobSettings))).Databases);
            using (XmlReader reader = XmlReader.Create(new StringReader(xml)))
                Assert.Equal(new[] { "one" }, serializer.ReadXml<JobSettings>(reader).Databases);
        }

        [Fact]
        public void ArrayWithoutItemNameIsRejected()
        {
            var serializer = new XdSerializer(false);
            // XmlArray without XmlArrayItem gives no item element name, and writing is expected to
            // throw a plain Exception even for an empty list.
            var ex = Assert.Throws<Exception>(() => XmlText.Write(serializer, new NoItemName { Values = new List<string>() }));
            Assert.Contains("node name for items not specified", ex.Message);
        }

        public class NoItemName
        {
            [System.Xml.Serialization.XmlArray("values")]
            public List<string> Values { get; set; }
        }

        /// <summary>
        /// A subclass with no extra members, so the GetArrayItemType handler's choice shows up in
        /// the result type.
        /// </summary>
        public class SecureTarget : Target
        {
        }
    }
}
