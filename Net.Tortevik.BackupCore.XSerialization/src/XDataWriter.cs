/*
 * Serializes objects to XML by reflecting over properties marked with XmlSerialization attributes,
 * using two parallel pipelines. Both entry points pick a root element name, declare three
 * namespace prefixes, add a version attribute when the serializer has a document transformer, and
 * then write attributes, elements and arrays in that order. The older path reads attributes from
 * each PropertyInfo on every call. The _v2 path works from SerializerHelper.PropertyInfoEx
 * metadata, which adds default-value suppression, SkipEmpty arrays and passthrough of unmapped
 * XElement children. Encrypted attributes go through the serializer's shared PropertyProtector,
 * and each non-null array item is reported through Serializer.RaiseWriteArrayItemObj before it is
 * written.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Xml;
using System.Xml.Linq;
using System.Xml.Serialization;
using Net.Tortevik.BackupCore.Legacy;
namespace Net.Tortevik.BackupCore.XSerialization
{
    internal class XDataWriter
    {
        #region Constructors

        internal XDataWriter(XdSerializer serializer)
        {
            Serializer = serializer;
        }

        #endregion

        #region Properties

        internal XdSerializer Serializer { get; }

        #endregion

        #region Public & Internal & Protected Methods

        #region Old Method

        /// <summary>
        /// root falls back first to the XmlRootAttribute ElementName on the runtime type of obj,
        /// then to the name of the static type T. For a null obj, only the empty root element is
        /// written.
        /// </summary>
        internal void WriteXml<T>(XmlWriter writer, T obj, string root = null)
        {
            if (string.IsNullOrWhiteSpace(root))
                root = obj?.GetType().GetCustomAttributes<XmlRootAttribute>(true).
                    FirstOrDefault()?.ElementName;
            if (string.IsNullOrWhiteSpace(root))
                root = typeof(T).Name;
            writer.WriteStartDocument();
            writer.WriteStartElement(root);
            // Comparer<T>.Default treats null as unequal to any non-null reference, so a non-null
            // object gets content. For value types, a value equal to default is written as an
            // empty root; for example, an int 0 yields an empty root element.
            if (Comparer<T>.Default.Compare(obj, default(T)) != 0)
            {
                // Each call emits an xmlns:prefix declaration whose prefix and URI come from the
                // XdSerializer constants.
                writer.WriteAttributeString("xmlns", XdSerializer.XsiNamespace, string.Empty, XdSerializer.XsiSpace);
                writer.WriteAttributeString("xmlns", XdSerializer.XsdNamespace, string.Empty, XdSerializer.XsdSpace);
                writer.WriteAttributeString("xmlns", XdSerializer.TortevikNamespace, string.Empty, XdSerializer.TortevikSpace);
                IDocumentTransformer dt = Serializer.DocumentTransformer;
                // The version is formatted with the invariant culture so the attribute text does
                // not depend on the thread culture when DefaultDocumentTransformer later compares
                // versions.
                if (dt != null)
                    writer.WriteAttributeString(dt.RootAttributeNamespace, dt.VersionAttributeName, dt.RootAttributeNamespaceValue,
                        dt.CurrentVersion.ToString(System.Globalization.CultureInfo.InvariantCulture));
                WriteObject(writer, obj);
            }
            writer.WriteEndElement();
            writer.WriteEndDocument();
        }

        #endregion

        #region New Method

        internal void WriteXml_v2<T>(XmlWriter writer, T obj, string root = null)
        {
            if (string.IsNullOrWhiteSpace(root))
                root = obj?.GetType().GetCustomAttributes<XmlRootAttribute>(true).
                    FirstOrDefault()?.ElementName;
            if (string.IsNullOrWhiteSpace(root))
                root = typeof(T).Name;
            writer.WriteStartDocument();
            writer.WriteStartElement(root);
            // Unlike WriteXml, a value type is never null here, so a value such as int 0 still
            // gets namespace declarations and content.
            if (obj != null)
            {
                writer.WriteAttributeString("xmlns", XdSerializer.XsiNamespace, string.Empty, XdSerializer.XsiSpace);
                writer.WriteAttributeString("xmlns", XdSerializer.XsdNamespace, string.Empty, XdSerializer.XsdSpace);
                writer.WriteAttributeString("xmlns", XdSerializer.TortevikNamespace, string.Empty, XdSerializer.TortevikSpace);
                IDocumentTransformer dt = Serializer.DocumentTransformer;
                if (dt != null)
                    writer.WriteAttributeString(dt.RootAttributeNamespace, dt.VersionAttributeName, dt.RootAttributeNamespaceValue,
                        dt.CurrentVersion.ToString(System.Globalization.CultureInfo.InvariantCulture));
                WriteObject_v2(writer, obj);
            }
            writer.WriteEndElement();
            writer.WriteEndDocument();
        }

        #endregion 

        #endregion

        #region Private & Protected Methods

        #region Old Method

        /// <summary>
        /// Attributes must be written before any child element, because XmlWriter throws once
        /// element content has started. The before and after hooks bracket all output for obj.
        /// </summary>
        private void WriteObject<T>(XmlWriter writer, T obj)
        {
            SerializerHelper.CallBeforeWriteToXml(obj);
            WriteAttributes(writer, obj);
            WriteElements(writer, obj);
            WriteArrays(writer, obj);
            SerializerHelper.CallAfterWriteToXml(obj);
        }

        #region Identify types and translate with ValueSerializer

        /// <summary>
        /// Each property with XmlAttributeAttribute whose value is non-null and serializes to
        /// non-null text becomes one attribute named by AttributeName. Null values and null
        /// serializations produce no attribute.
        /// </summary>
        private void WriteAttributes<T>(XmlWriter writer, T obj)
        {
            Type t = obj.GetType();
            PropertyInfo[] ps = t.GetProperties();
            foreach (PropertyInfo p in ps)
            {
                object[] attrs = p.GetCustomAttributes(typeof(XmlAttributeAttribute), true);
                if (attrs.Length == 0)
                    continue;
                // write out only XmlAttribute attributes.
                var attra = attrs[0] as XmlAttributeAttribute;
                if (attra == null) continue;
                object po = p.GetValue(obj, null);
                string val = null;
                try
                {
                    if (po != null)
                    {
                        val = ValueSerializer.SerializeValue(po, p);
                        if (val == null) continue;
                        // Encryption is applied to the already serialized text. If the protector
                        // yields null, the attribute is dropped by the check below.
                        object[] encryptAttrs = p.GetCustomAttributes(typeof(XmlEncryptionAttribute), true);
                        if (encryptAttrs.Length != 0 && encryptAttrs[0] is XmlEncryptionAttribute)
                        {
                            // The same protector instance is shared: setting Value and then
                            // reading EncryptedValue must stay adjacent, or another value could be
                            // encrypted instead.
                            PropertyProtector protector = Serializer.PropertyProtector;
                            protector.Value = val;
                            val = protector.EncryptedValue;
                        }
                        if (val == null) continue;
                        writer.WriteStartAttribute(attra.AttributeName);
                        writer.WriteValue(val);
                        writer.WriteEndAttribute();
                    }
                }
                catch (Exception ex)
                {
                    // The message names the text being written, the property type and name, and
                    // the declaring type. It shows empty quotes when the failure happened before
                    // val was assigned. The original exception is kept as the inner exception.
                    throw new InvalidOperationException(@"XDataWriter (WriteAttributes) error: " +
                                                        $"Can't write \"{val}\"" +
                                                        $@" ""{p.PropertyType} {p.Name
                                                        }"" property value" +
                                                        @" of """ + t.FullName + @""".", ex);
                }
            }
        }

        /// <summary>
        /// A property with XmlElementAttribute and a non-null value always produces an element,
        /// which is left empty if the value serializes to null.
        /// </summary>
        private void WriteElements<T>(XmlWriter writer, T obj)
        {
            PropertyInfo[] ps = obj.GetType().GetProperties();
            foreach (PropertyInfo p in ps)
            {
                object[] attrs = p.GetCustomAttributes(typeof(XmlElementAttribute), true);
                if (attrs.Length == 0) continue;
                var attrElem = attrs[0] as XmlElementAttribute;
                if (attrElem == null) continue;
                object po = p.GetValue(obj, null);
                if (po == null) continue;
                writer.WriteStartElement(attrElem.ElementName);
                Type t = po.GetType();
                // Any value type, including primitives, enums and structs such as DateTime, is
                // written as text. Reference types other than string are written recursively as
                // nested objects.
                if (po is string || t.IsPrimitive || t.IsEnum || t.IsValueType)
                {
                    string val = ValueSerializer.SerializeValue(po, p);
                    if (val != null) writer.WriteValue(val);
                }
                else WriteObject(writer, po);
                writer.WriteEndElement();
            }
        }

        /// <summary>
        /// For each non-null IEnumerable property with XmlArrayAttribute, a wrapper element is
        /// always written. Without an XmlArrayItemAttribute that wrapper stays empty.
        /// </summary>
        private void WriteArrays<T>(XmlWriter writer, T obj)
        {
            PropertyInfo[] ps = obj.GetType().GetProperties();
            foreach (PropertyInfo p in ps)
            {
                object[] attrs = p.GetCustomAttributes(typeof(XmlArrayAttribute), true);
                if (attrs.Length == 0)
                    continue;
                var attra = attrs[0] as XmlArrayAttribute;
                if (attra == null) continue;
                var e = p.GetValue(obj, null) as IEnumerable;
                if (e == null) continue;
                writer.WriteStartElement(attra.ElementName);
                attrs = p.GetCustomAttributes(typeof(XmlArrayItemAttribute), true);
                if (attrs.Length != 0)
                {
                    var attri = attrs[0] as XmlArrayItemAttribute;
                    if (attri != null)
                    {
                        foreach (object o in e)
                        {
                            writer.WriteStartElement(attri.ElementName);
                            if (o != null)
                            {
                                // Observers are notified before the item is written; null items
                                // are not reported but still produce an empty item element.
                                Serializer.RaiseWriteArrayItemObj(o);
                                Type t = o.GetType();
                                // Unlike WriteElements, struct items such as DateTime or decimal
                                // are not primitive, so they are written recursively through
                                // WriteObject instead of as text.
                                if (o is string || t.IsPrimitive || t.IsEnum)
                                {
                                    string val = ValueSerializer.SerializeValue(o, p);
                                    if (val != null) writer.WriteValue(val);
                                }
                                else WriteObject(writer, o);
                            }
                            writer.WriteEndElement();
                        }
                    }
                }
                writer.WriteEndElement();
            }
        }

        #endregion

        #endregion

        #endregion

        #region New Method

        /// <summary>
        /// Property metadata is fetched once and shared by the three writers through ref, which
        /// keeps attributes, elements and arrays in a single pass order.
        /// </summary>
        private void WriteObject_v2<T>(XmlWriter writer, T obj)
        {
            SerializerHelper.CallBeforeWriteToXml(obj);
            var propertyInfos = SerializerHelper.GetPropertyInfos(obj.GetType());
            WriteAttributes_v2(writer, obj, ref propertyInfos);
            WriteElements_v2(writer, obj, ref propertyInfos);
            WriteArrays_v2(writer, obj, ref propertyInfos);

            // When the object is itself an XElement, its child elements that match no element or
            // array property name are copied through unchanged. This keeps content that has no
            // mapped property in the output.
            if (obj is XElement e)
                foreach (XElement element in e.Elements().
                    Where(x => !propertyInfos.
                        Where(p => p.ElementAttribute != null).
                        Where(p => p.NodeName == x.Name).
                        Any()).
                    Where(x => !propertyInfos.
                        Where(p => p.ArrayAttribute != null).
                        Where(p => p.NodeName == x.Name).
                        Any()))
                    element.WriteTo(writer);

            SerializerHelper.CallAfterWriteToXml(obj);
        }

        /// <summary>
        /// Mirrors WriteAttributes but uses NodeName for the attribute name and passes the
        /// property's DefaultValues to the value serializer. Exceptions are not wrapped here.
        /// </summary>
        private void WriteAttributes_v2<T>(XmlWriter writer, T obj, ref IEnumerable<SerializerHelper.PropertyInfoEx> propertyInfos)
        {
            propertyInfos = propertyInfos ?? SerializerHelper.GetPropertyInfos(obj.GetType());
            foreach (SerializerHelper.PropertyInfoEx propertyInfoEx in
                propertyInfos.
                    Where(p => p.AtrtributeAttribute != null))
            {
                object propertyValue = propertyInfoEx.PropertyInfo.GetValue(obj, null);

                if (propertyValue == null)
                    continue;

                string value = ValueSerializer.SerializeValue(propertyValue, propertyInfoEx.DefaultValues);

                if (value == null)
                    continue;

                // Same shared-protector sequence as the older path: assign Value, then read
                // EncryptedValue right away.
                if (propertyInfoEx.EncryptionAttribute != null)
                {
                    PropertyProtector protector = Serializer.PropertyProtector;
                    protector.Value = value;
                    value = protector.EncryptedValue;
                }

                if (value == null)
                    continue;

                writer.WriteStartAttribute(propertyInfoEx.NodeName);
                writer.WriteValue(value);
                writer.WriteEndAttribute();
            }
        }


        /// <summary>
        /// An element is skipped when its value is null or equals any of the property's
        /// DefaultValues under object.Equals. For example, an int property with default 0 and value
        /// 0 writes nothing.
        /// </summary>
        private void WriteElements_v2<T>(XmlWriter writer, T obj, ref IEnumerable<SerializerHelper.PropertyInfoEx> propertyInfos)
        {
            propertyInfos = propertyInfos ?? SerializerHelper.GetPropertyInfos(obj.GetType());
            foreach (SerializerHelper.PropertyInfoEx propertyInfoEx in
                propertyInfos.
                    Where(p => p.ElementAttribute != null))
            {
                object value = propertyInfoEx.PropertyInfo.GetValue(obj, null);

                if (value == null)
                    continue;

                if (propertyInfoEx.DefaultValues.Where(p => Equals(p, value)).Any())
                    continue;

                writer.WriteStartElement(propertyInfoEx.NodeName);
                // ValueSerializer.CanSerialize on the runtime type decides between text content
                // and a recursive nested object.
                if (ValueSerializer.CanSerialize(value.GetType()))
                {
                    string serialized = ValueSerializer.SerializeValue(value, propertyInfoEx.DefaultValues);
                    if (serialized != null)
                        writer.WriteValue(serialized);
                }
                else
                    WriteObject_v2(writer, value);
                writer.WriteEndElement();
            }
        }

        /// <summary>
        /// A null sequence counts as empty. At most one item is enumerated, so a lazy sequence is
        /// not fully consumed.
        /// </summary>
        private static bool IsEmptyEnumerable(IEnumerable enumerable)
        {
            var isEmpty = true;
            if (enumerable != null)
                foreach (object _ in enumerable)
                {
                    isEmpty = false;
                    break;
                }

            return isEmpty;
        }

        /// <summary>
        /// Writes each array property as a wrapper named NodeName containing one ArrayItemNodeName
        /// element per item, or an empty item element for each null item.
        /// </summary>
        private void WriteArrays_v2<T>(XmlWriter writer, T obj, ref IEnumerable<SerializerHelper.PropertyInfoEx> propertyInfos)
        {
            propertyInfos = propertyInfos ?? SerializerHelper.GetPropertyInfos(obj.GetType());
            foreach (SerializerHelper.PropertyInfoEx propertyInfoEx in
                    propertyInfos.
                        Where(p => p.ArrayAttribute != null))
            {
                object value = propertyInfoEx.PropertyInfo.GetValue(obj, null);

                if (value == null)
                    continue;

                var enumerable = value as IEnumerable;

                // The wrapper is omitted only when all three conditions hold: the collection type
                // has no mapped properties of its own, the attribute is an XmlArrayExAttribute
                // with SkipEmpty, and the sequence is empty or is not IEnumerable at all.
                if ((!SerializerHelper.GetPropertyInfos(value.GetType()).Any() &&
                     propertyInfoEx.ArrayAttribute is XmlArrayExAttribute arrayEx && arrayEx.SkipEmpty &&
                     IsEmptyEnumerable(enumerable)))
                    continue;

                writer.WriteStartElement(propertyInfoEx.NodeName);
                // The collection's own mapped properties are written first, so its attributes land
                // on the wrapper before any item element starts.
                WriteObject_v2(writer, value);
                if (enumerable != null)
                {
                    foreach (object item in enumerable)
                    {
                        writer.WriteStartElement(propertyInfoEx.ArrayItemNodeName);
                        if (item != null)
                        {
                            Serializer.RaiseWriteArrayItemObj(item);

                            if (ValueSerializer.CanSerialize(item.GetType()))
                            {
                                // Items are serialized with no default-value list, so unlike
                                // element properties no item is suppressed as a default.
                                string serialized = ValueSerializer.SerializeValue(item, (IEnumerable<object>)null);
                                if (serialized != null)
                                    writer.WriteValue(serialized);
                            }
                            else
                                WriteObject_v2(writer, item);
                        }

                        writer.WriteEndElement();
                    }
                }

                writer.WriteEndElement();
            }
        }

        #endregion
    }
}
