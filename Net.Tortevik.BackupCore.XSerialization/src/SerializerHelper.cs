/*
 * Reflects over types to find which properties map to XML attributes, elements or arrays, and
 * caches that list per type. It also runs the serialization callback methods that a type and its
 * base classes declare. GetPropertyInfos checks how the mapping attributes are used and builds one
 * PropertyInfoEx per mapped property. CleanupXml then uses that list to strip element and array
 * children from an XElement. Every cache is a static list behind a lock, shared by all threads and
 * never emptied.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.Serialization;
using System.Xml.Linq;
using System.Xml.Serialization;

namespace Net.Tortevik.BackupCore.XSerialization
{
    internal class SerializerHelper
    {
        /// <summary>
        /// Reflection results for one mapped property: the effective type and node name, and the
        /// mapping attributes found. For array mappings it also holds the item type, the item node
        /// name and, when one was found, an Add method.
        /// </summary>
        internal class PropertyInfoEx
        {
            public PropertyInfo PropertyInfo { get; set; }
            public Type PropertyType { get; set; }
            public string NodeName { get; set; }
            public List<object> DefaultValues { get; set; }
            public XmlAttributeAttribute AtrtributeAttribute { get; set; }
            public XmlElementAttribute ElementAttribute { get; set; }
            public XmlEncryptionAttribute EncryptionAttribute { get; set; }
            public XmlArrayAttribute ArrayAttribute { get; set; }
            public XmlArrayItemAttribute ArrayItemAttribute { get; set; }
            public Type ArrayItemType { get; set; }
            public string ArrayItemNodeName { get; set; }
            public MethodInfo ArrayItemAddMethod { get; set; }
        }

        /// <summary>
        /// Pairs a type with its finished property list; entries are never removed.
        /// </summary>
        private class CacheItem
        {
            public Type Type { get; set; }
            public List<PropertyInfoEx> PropertyInfos { get; set; }
        }

        private static readonly List<CacheItem> _propertyInfosCache = new List<CacheItem>();

        /// <summary>
        /// Returns the cached list if there is one. Otherwise it reflects over the public
        /// properties, keeps those with exactly one mapping attribute and caches the list. Throws
        /// when a property has more than one mapping attribute, or when an array mapping has no
        /// item node name or item type.
        /// </summary>
        public static IEnumerable<PropertyInfoEx> GetPropertyInfos(Type type)
        {
            List<PropertyInfoEx> result;

            lock (_propertyInfosCache)
                result = _propertyInfosCache.Where(p => p.Type == type).FirstOrDefault()?.PropertyInfos;

            // The list is built outside the lock, so two threads may build it at once; each
            // returns its own list, and only the first one stored is cached.
            if (result == null)
            {
                result = new List<PropertyInfoEx>();

                foreach (PropertyInfo pi in type.GetProperties())
                {
                    PropertyInfoEx pieInfo = new PropertyInfoEx()
                    {
                        PropertyInfo = pi,
                        DefaultValues = pi.GetCustomAttributes<XmlDefaultValueAttribute>().Select(a => a.GetDefaultValue()).ToList(),
                        EncryptionAttribute = pi.GetCustomAttributes<XmlEncryptionAttribute>(true).FirstOrDefault(),
                        AtrtributeAttribute = pi.GetCustomAttributes<XmlAttributeAttribute>(true).FirstOrDefault(),
                        ElementAttribute = pi.GetCustomAttributes<XmlElementAttribute>(true).FirstOrDefault(),
                        ArrayAttribute = pi.GetCustomAttributes<XmlArrayAttribute>(true).FirstOrDefault() ?? pi.GetCustomAttributes<XmlArrayExAttribute>(true).FirstOrDefault(),
                    };

                    if ((pieInfo.AtrtributeAttribute != null ? 1 : 0) + (pieInfo.ElementAttribute != null ? 1 : 0) + (pieInfo.ArrayAttribute != null ? 1 : 0) > 1)
                        throw new Exception("A property can have only one of the attributes XmlAttributeAttribute, XmlElementAttribute or XmlArrayAttribute.\nProperty: " + pi.Name + "\n" + string.Format("DeclaredType: {0}", type));

                    // Properties with none of the three attributes are skipped and never appear in
                    // the result.
                    if ((pieInfo.AtrtributeAttribute != null ? 1 : 0) + (pieInfo.ElementAttribute != null ? 1 : 0) + (pieInfo.ArrayAttribute != null ? 1 : 0) == 1)
                    {
                        // The effective type comes from the first source that supplies one: an
                        // XmlDataTypeAttribute's DataType, then the XmlAttribute or XmlElement
                        // Type, then the declared property type.
                        pieInfo.PropertyType = pi.GetCustomAttributes<XmlDataTypeAttribute>().FirstOrDefault()?.DataType ?? pieInfo.AtrtributeAttribute?.Type ?? pieInfo.ElementAttribute?.Type ?? pi.PropertyType;
                        // The node name is the first non-blank of the attribute name, element
                        // name, array element name and property name; for example, [XmlElement]
                        // with no name on a property called Size gives Size.
                        pieInfo.NodeName = new[] { pieInfo.AtrtributeAttribute?.AttributeName, pieInfo.ElementAttribute?.ElementName, pieInfo.ArrayAttribute?.ElementName, pi.Name }.Where(p => !string.IsNullOrWhiteSpace(p)).FirstOrDefault();

                        if (pieInfo.ArrayAttribute != null)
                        {
                            // A type assignable to IList uses its public Add, and a property
                            // declared exactly as ICollection<T> uses ICollection<T>.Add; other
                            // generic types leave ArrayItemAddMethod null.
                            if (typeof(System.Collections.IList).IsAssignableFrom(pieInfo.PropertyType))
                                pieInfo.ArrayItemAddMethod = pieInfo.PropertyType.GetMethod("Add");
                            else if (pieInfo.PropertyType.GetGenericTypeDefinition() == typeof(ICollection<>).GetGenericTypeDefinition())
                                pieInfo.ArrayItemAddMethod = pieInfo.PropertyType.GetMethod("Add");

                            // The XmlArrayItemAttribute supplies the item element name, which is
                            // required, and optionally an explicit item type.
                            pieInfo.ArrayItemAttribute = pi.GetCustomAttributes<XmlArrayItemAttribute>(true).FirstOrDefault();
                            pieInfo.ArrayItemType = pieInfo.ArrayItemAttribute?.Type;
                            pieInfo.ArrayItemNodeName = pieInfo.ArrayItemAttribute?.ElementName;

                            if (string.IsNullOrWhiteSpace(pieInfo.ArrayItemNodeName))
                                throw new Exception("A property has an XmlArrayAttribute but node name for items not specified.\nProperty: " + pi.Name + "\n" + string.Format("DeclaredType: {0}\n", type) +
                                    "Use the XmlArrayItemAttribute attribute to determine the node name for items (set ElementName attribute property).");

                            // Without an explicit item type, the type is inferred: an array gives
                            // its element type, and a type with one generic argument gives that
                            // argument, so List<int> yields int.
                            if (pieInfo.ArrayItemType == null)
                            {
                                if (pieInfo.PropertyType.IsArray)
                                    pieInfo.ArrayItemType = pieInfo.PropertyType.GetElementType();

                                if (pieInfo.PropertyType.GenericTypeArguments.Count() == 1)
                                    pieInfo.ArrayItemType = pieInfo.PropertyType.GenericTypeArguments[0];
                            }

                            if (pieInfo.ArrayItemType == null)
                                throw new Exception("A property has an XmlArrayAttribute but the items type is not recognized.\nProperty: " + pi.Name + "\n" + string.Format("DeclaredType: {0}\n", type) + string.Format("PropertyType: {0}\n", pieInfo.PropertyType) +
                                    "Use the XmlArrayItemAttribute attribute to determine the type of items (set Type attribute property).");
                        }

                        result.Add(pieInfo);
                    }
                }

                // Checked again under the lock so that a list built at the same time by another
                // thread is not added twice.
                lock (_propertyInfosCache)
                    if (!_propertyInfosCache.Where(p => p.Type == type).Any())
                        _propertyInfosCache.Add(new CacheItem() { Type = type, PropertyInfos = result });
            }

            return result;
        }

        /// <summary>
        /// Removes child elements that match a property mapped as an element or array; elements for
        /// attribute-mapped properties and unknown elements stay. A string node name converts to an
        /// XName with no namespace, so it matches only elements without a namespace. ToList
        /// collects the matches before removal, so the live Elements sequence is not changed while
        /// it is being enumerated.
        /// </summary>
        public static void CleanupXml(XElement xElement, IEnumerable<PropertyInfoEx> propertyInfos)
        {
            xElement.Elements().Where(e => propertyInfos.Where(p => p.ElementAttribute != null).Where(p => p.NodeName == e.Name).Any() ||
                                           propertyInfos.Where(p => p.ArrayAttribute != null).Where(p => p.NodeName == e.Name).Any()).ToList().ForEach(e => { e.Remove(); });
        }


        #region Callbacks

        /// <summary>
        /// Cache entry for one declaring type and one callback attribute; MethodInfo is null when
        /// the type declares no such method, so absence is cached too.
        /// </summary>
        private class CallbackMethodInfo
        {
            public Type Type { get; set; }
            public Type CallbackMethodAttributeType { get; set; }
            public MethodInfo MethodInfo { get; set; }
        }

        /// <summary>
        /// Cache entry that holds, for one runtime type and attribute, the callbacks of its whole
        /// inheritance chain in base-first order.
        /// </summary>
        private class CallbackMethodInfos
        {
            public Type Type { get; set; }
            public Type AttributeType { get; set; }
            public List<MethodInfo> MethodInfos { get; set; }
        }

        private static readonly List<CallbackMethodInfo> callbackMethodInfoCache = new List<CallbackMethodInfo>();

        private static List<CallbackMethodInfos> callbackMethodInfosCache = new List<CallbackMethodInfos>();

        /// <summary>
        /// Looks only at instance methods of any visibility declared on this exact type that carry
        /// attribute T. More than one such method, or one whose only parameter is not a
        /// StreamingContext, throws before anything is cached, so the check repeats on every call
        /// for that type.
        /// </summary>
        private static MethodInfo GetSingleSerializationCallbackMethodByAttributeType<T>(Type type) where T : Attribute
        {
            MethodInfo result = null;

            if (type != null)
            {
                lock (callbackMethodInfoCache)
                {
                    Type attributeType = typeof(T);

                    var prevCallbackMethodInfo = callbackMethodInfoCache
                        .Where(p => p.Type == type)
                        .Where(p => p.CallbackMethodAttributeType == attributeType)
                        .FirstOrDefault();

                    if (prevCallbackMethodInfo == null)
                    {
                        var methodInfos = type
                            .GetMethods(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly)
                            .Select(p => new { MethodInfo = p, Attributes = p.GetCustomAttributes(attributeType, false) })
                            .Where(p => p.Attributes.Count() > 0)
                            .ToList();

                        if (methodInfos.Count > 1)
                            throw new Exception("The type " + type.ToString() + " contains more than one method with the attribute " + typeof(T).Name);

                        if (methodInfos.Count == 1)
                        {
                            result = methodInfos[0].MethodInfo;

                            List<ParameterInfo> parameters = result.GetParameters().ToList();
                            if (parameters.Count != 1 || parameters[0].ParameterType != typeof(StreamingContext))
                                throw new Exception("The " + result.Name + " method of type " + type.ToString() + " must have single parameter of type " + typeof(StreamingContext).Name);
                        }

                        callbackMethodInfoCache.Add(new CallbackMethodInfo() { CallbackMethodAttributeType = attributeType, Type = type, MethodInfo = result });
                    }
                    else
                        result = prevCallbackMethodInfo.MethodInfo;
                }
            }

            return result;
        }

        /// <summary>
        /// Resolves the chain once per runtime type and attribute, then invokes each method with
        /// the given context outside the lock; a null object does nothing.
        /// </summary>
        private static void CallSerializationCallbacks<T>(object obj, StreamingContext context) where T : Attribute
        {
            if (obj != null)
            {
                Type type = obj.GetType();
                Type attrType = typeof(T);

                List<MethodInfo> methodInfos = new List<MethodInfo>();

                // While this lock is held, GetSingleSerializationCallbackMethodByAttributeType
                // takes the other cache's lock, so here the two are always taken in this order.
                lock (callbackMethodInfosCache)
                {
                    methodInfos = callbackMethodInfosCache
                        .Where(p => p.Type == type)
                        .Where(p => p.AttributeType == attrType)
                        .FirstOrDefault()?.MethodInfos;

                    if (methodInfos == null)
                    {
                        methodInfos = new List<MethodInfo>();

                        Type methodType = type;
                        // Walks from the runtime type up to object and inserts at the front, so
                        // base-class callbacks run first; for class B : A with a callback on each,
                        // A's runs before B's.
                        do
                        {
                            MethodInfo methodInfo = GetSingleSerializationCallbackMethodByAttributeType<T>(methodType);
                            if (methodInfo != null)
                                methodInfos.Insert(0, methodInfo);

                            methodType = methodType.BaseType;
                        }
                        while (methodType != null);

                        callbackMethodInfosCache.Add(new CallbackMethodInfos() { AttributeType = attrType, Type = type, MethodInfos = methodInfos });
                    }
                }

                foreach (MethodInfo methodInfo in methodInfos)
                    methodInfo?.Invoke(obj, new object[] { context });
            }
        }

        /// <summary>
        /// The four public wrappers pair the load and write phases with the standard
        /// OnDeserializing, OnDeserialized, OnSerializing and OnSerialized attributes, each passing
        /// a StreamingContext whose state is Other.
        /// </summary>
        public static void CallBeforeLoadFromXml(Object obj)
        {
            CallSerializationCallbacks<OnDeserializingAttribute>(obj, new StreamingContext(StreamingContextStates.Other));
        }

        public static void CallAfterLoadFromXml(Object obj)
        {
            CallSerializationCallbacks<OnDeserializedAttribute>(obj, new StreamingContext(StreamingContextStates.Other));
        }

        public static void CallBeforeWriteToXml(Object obj)
        {
            CallSerializationCallbacks<OnSerializingAttribute>(obj, new StreamingContext(StreamingContextStates.Other));
        }

        public static void CallAfterWriteToXml(Object obj)
        {
            CallSerializationCallbacks<OnSerializedAttribute>(obj, new StreamingContext(StreamingContextStates.Other));
        }

        #endregion
    }
}
