/*
 * Test helpers that run an XdSerializer against strings. Write chooses the v2 or legacy writer and
 * returns the XML text, and ReadV2 parses text with the v2 reader.
 */
using System;
using System.IO;
using System.Xml;
using Net.Tortevik.BackupCore.XSerialization;

namespace Backup.Tests.XSerialization
{
    internal static class XmlText
    {
        public static string Write<T>(XdSerializer serializer, T obj, bool v2 = true)
        {
            var text = new StringWriter();
            using (XmlWriter writer = XmlWriter.Create(text))
            {
                if (v2)
                    serializer.WriteXml_v2(writer, obj);
                else
                    serializer.WriteXml(writer, obj);
            }
            // The text is read only after the using block, because disposing the XmlWriter flushes
            // its output into the StringWriter.
            return text.ToString();
        }

        public static T ReadV2<T>(XdSerializer serializer, string xml)
        {
            using (XmlReader reader = XmlReader.Create(new StringReader(xml)))
                return serializer.ReadXml_v2<T>(reader);
        }
    }
}
