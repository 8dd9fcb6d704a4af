/*
 * Tags a property with a name; SerializerHelper stores the tag in each PropertyInfoEx as
 * EncryptionAttribute.
 */
using System;

namespace Net.Tortevik.BackupCore.XSerialization
{
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = false)]
    public class XmlEncryptionAttribute : Attribute
    {
        public string Name { get; private set; }

        public XmlEncryptionAttribute(string name)
        {
            Name = name;
        }
    }
}
