/*
 * Extends XmlArrayAttribute with a SkipEmpty flag; as a subclass, it is found wherever
 * XmlArrayAttribute is looked up by type, including derived types.
 */
using System;
using System.Xml.Serialization;

namespace Net.Tortevik.BackupCore.XSerialization
{
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Parameter | AttributeTargets.ReturnValue, AllowMultiple = false)]
    public class XmlArrayExAttribute : XmlArrayAttribute
    {
        public XmlArrayExAttribute() { }

        public XmlArrayExAttribute(string elementName)
            : base(elementName) { }

        public bool SkipEmpty { get; set; }
    }
}
