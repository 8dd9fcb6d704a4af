/*
 * Upgrades an XML document saved under an older format version and then deserializes it. An
 * ITransformersProvider supplies XSLT text for a given old-to-current version pair.
 * DefaultDocumentTransformer compiles that text, runs it over the source file into an in-memory
 * stream, rewinds the stream and hands it to XdSerializer to build the object. The version and
 * root-attribute properties are not used while reading. XDataWriter uses them to stamp the current
 * version onto the root of each document it writes.
 */
using System;
using System.IO;
using System.Xml;
using System.Xml.Xsl;
using Net.Tortevik.BackupCore.XSerialization;

namespace Net.Tortevik.BackupCore.Legacy
{
    public class DefaultDocumentTransformer : IDocumentTransformer
    {
        public DefaultDocumentTransformer(XdSerializer serializer, ITransformersProvider transformersProvider)
        {
            Serializer = serializer;
            TransformersProvider = transformersProvider;
        }

        public XdSerializer Serializer { get; private set; }

        /// <summary>
        /// Needs TransformersProvider and Serializer from the constructor, and CurrentVersion set
        /// to the target version; the stylesheet is compiled again on every call.
        /// </summary>
        public T UpdateAndRead<T>(string sourceFile, int docVersion)
        {
            T result;

            // The StringReader and XmlReader are only needed during Load, so both are disposed
            // before the transform runs.
            var compiledTransform = new XslCompiledTransform();
            using (var stringReader = new StringReader(TransformersProvider.GetTransformationString(docVersion, CurrentVersion)))
            {
                using (XmlReader xmlReader = XmlReader.Create(stringReader))
                {
                    compiledTransform.Load(xmlReader);
                }
            }

            using (var updated = new MemoryStream())
            {
                using (XmlWriter writer = XmlWriter.Create(updated))
                {
                    // The first argument is a file path or URI, which the transform opens itself;
                    // nothing is read from an already open stream.
                    compiledTransform.Transform(sourceFile, writer);
                }
                // The XmlWriter was disposed above, which flushes its output but leaves the
                // MemoryStream open because CloseOutput is false by default. The stream position
                // is at the end after writing, so without this rewind the reader would see no
                // data.
                updated.Seek(0, SeekOrigin.Begin);
                using (XmlReader reader = XmlReader.Create(updated))
                {
                    result =  Serializer.ReadXml<T>(reader);
                }
            }
            return result;
        }

        /// <summary>
        /// Same steps as the generic overload, for callers that know the target type only at run
        /// time.
        /// </summary>
        public object UpdateAndRead(string sourceFile, int docVersion, Type type)
        {
            object result;
            var compiledTransform = new XslCompiledTransform();
            using (var stringReader = new StringReader(TransformersProvider.GetTransformationString(docVersion, CurrentVersion)))
            {
                using (XmlReader xmlReader = XmlReader.Create(stringReader))
                {
                    compiledTransform.Load(xmlReader);
                }
            }

            using (var updated = new MemoryStream())
            {
                using (XmlWriter writer = XmlWriter.Create(updated))
                {
                    compiledTransform.Transform(sourceFile, writer);
                }
                updated.Seek(0, SeekOrigin.Begin);
                using (XmlReader reader = XmlReader.Create(updated))
                {
                    result =  Serializer.ReadXml(reader, type);
                }
            }
            return result;
        }

        /// <summary>
        /// Read by XDataWriter as the value of the version attribute on the root element, and used
        /// here as the target of every upgrade.
        /// </summary>
        public int CurrentVersion { get; set; }
        public string RootAttributeNamespace { get; set; }
        public string RootAttributeNamespaceValue { get; set; }
        public string VersionAttributeName { get; set; }
        public ITransformersProvider TransformersProvider { get; private set; }
    }

    public interface IDocumentTransformer
    {
        T UpdateAndRead<T>(string sourceFile, int docVersion);
        object UpdateAndRead(string sourceFile, int docVersion, Type type);

        int CurrentVersion { get; set; }
        string RootAttributeNamespace { get; set; }
        string RootAttributeNamespaceValue { get; set; }
        string VersionAttributeName { get; set; }
        ITransformersProvider TransformersProvider { get; }
    }

    public interface ITransformersProvider
    {
        /// <summary>
        /// Returns XSLT source text that converts a document from oldVersion to newVersion; the
        /// caller compiles it with XslCompiledTransform.
        /// </summary>
        string GetTransformationString(int oldVersion, int newVersion);
    }
}
