/*
 * Property attribute, one per property, that carries a Type exposed as DataType.
 */
using System;

namespace Net.Tortevik.BackupCore.XSerialization
{
    [AttributeUsage(AttributeTargets.Property, AllowMultiple = false)]
    public class XmlDataTypeAttribute : Attribute
    {
        public XmlDataTypeAttribute(Type dataType)
        {
            DataType = dataType;
        }

        public Type DataType { get; private set; }
    }
}
