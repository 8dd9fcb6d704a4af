/*
 * Turns XML back into object graphs in two ways: a streaming pass over an XmlReader, in a
 * non-generic and a generic form, and a tree pass that loads the whole document into an XDocument
 * and walks it recursively. Both ways first compare a version attribute on the root with the
 * serializer's DocumentTransformer and hand the whole read to it when the versions differ. The
 * streaming pass keeps a stack of ReaderObjectProxy entries, one per open element, and maps each
 * element, attribute and text node to a property through the Xml* attributes on the target type.
 * Encrypted properties go through the serializer's PropertyProtector, and SerializerHelper's
 * before- and after-load hooks bracket each object that is filled.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Xml;
using System.Xml.Linq;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace Net.Tortevik.BackupCore.XSerialization
{
	/// <summary>
	/// Keeps no state besides the serializer, whose transformer, protector and array-item event the
	/// reading methods use.
	/// </summary>
	internal class XDataReader
	{
		internal XDataReader(XdSerializer serializer)
		{
			Serializer = serializer;
		  }

		internal XdSerializer Serializer { get; }

		/// <summary>
		/// Gives at run time what default(T) gives at compile time: a zero-filled boxed instance
		/// for value types and null for reference types; e.g. typeof(int) yields a boxed 0.
		/// </summary>
		internal static object GetDefault(Type type)
		{
            return type.IsValueType ? Activator.CreateInstance(type) : null;
          }

		/// <summary>
		/// Streams the document once, with list[d] holding the proxy for the open element at depth
		/// d and list[0] wrapping result. Elements push, end elements run the after-load hook and
		/// pop, and text nodes write into the property or collection that the top proxy stands for.
		/// A non-null result passed in is filled in place rather than replaced.
		/// </summary>
		internal void ReadValue(XmlReader reader, Type resultType, ref object result)
		{
            List<ReaderObjectProxy> list = new List<ReaderObjectProxy>();

            while (reader.Read())
		    {
                switch (reader.NodeType)
				{
                    case XmlNodeType.Element:
                        // Create new result

                        if (reader.Depth == 0)
				            {
                            var transformer = Serializer.DocumentTransformer;
                            if (transformer != null)
                            {
                                // A missing or non-numeric version attribute counts as version 0.
                                int version;
                                if (!Int32.TryParse(reader.GetAttribute(transformer.VersionAttributeName, transformer.RootAttributeNamespaceValue), out version))
                                {
                                    version = 0;
                                }

                                // Any mismatch, older or newer, hands the read to the transformer,
                                // which reads from reader.BaseURI rather than from this reader;
                                // nothing more is read here.
                                if (version != transformer.CurrentVersion)
                                {
                                    result = transformer.UpdateAndRead(reader.BaseURI, version, resultType);
                                    return;
                                }
                            }

                            // Create Result Object

                            if (Comparer.Default.Compare(result, GetDefault(resultType)) == 0)
                            {
                                // Comparer.Default returns 0 here only for a null reference or for
                                // a value equal to the type's default, such as 0 for int, so only
                                // then is a new instance made; a non-null reference passed in is
                                // kept and filled.
                                result = Activator.CreateInstance(resultType);
                                SerializerHelper.CallBeforeLoadFromXml(result);
                            }

                            // The root proxy has no Name and no Parent, so the root's children are
                            // matched only as properties and never as array items.
                            list.Add(new ReaderObjectProxy { Data = result });
				            }

                        // Create a property Object

                        ReaderObjectProxy parent = reader.Depth != 0 ? 
                            list[reader.Depth - 1] : new ReaderObjectProxy() { Data = result, Name = reader.Name, Parent = null };
                        
                        // At depth 0 the proxy built from result stands for the root itself, so
                        // attributes on the root element are read into result; deeper elements are
                        // resolved against list[Depth - 1], the proxy of the enclosing element.
                        ReaderObjectProxy current = reader.Depth == 0 ? parent : CreateObjectAsProperty(parent, reader);
                        // An element that maps to no property and no array item is skipped whole,
                        // along with its subtree. The next sibling is then tried, until one maps
                        // or the parent or the document ends.
                        while (current == null)
                        {
                            // Skip moves past the whole subtree, so an unmapped element never
                            // reaches the EndElement case and is never pushed.
                            reader.Skip();
                            if (reader.EOF) break;
                            // Skip can land on the enclosing element's end tag; the outer Read
                            // would step past it, so that element's after-load hook and pop are
                            // done here.
                            if (reader.NodeType == XmlNodeType.EndElement)
                            {
                                SerializerHelper.CallAfterLoadFromXml(list[list.Count - 1].Data);
                                list.RemoveAt(list.Count - 1);
                                break;
                            }
                            current = CreateObjectAsProperty(parent, reader);
                        }

                        if (current != null)
                        {
                            // Read simple value attributes

                            if (current?.Data != null)
                            {
                                // Attributes are read only when current has Data; each is matched
                                // by name against the properties of current.Data.
                                for (int i = 0; i < reader.AttributeCount; i++)
                                {
                                    reader.MoveToAttribute(i);
                                    string propertyName = reader.Name;
                                    // ReadAttributeValue moves onto the attribute's text node, so
                                    // reader.Value then gives the attribute text.
                                    reader.ReadAttributeValue();
                                    SetSimpleValue(current.Data, propertyName, reader.Value);
                                }
                            }

                            // Moves back to the element, because Depth and IsEmptyElement below
                            // must describe the element and not one of its attributes.
                            reader.MoveToElement();

                            // Empty elements are not pushed, because XmlReader emits no EndElement
                            // for them and a push would leave the stack with an extra entry.
                            if (reader.Depth > 0 && !reader.IsEmptyElement)
                            {
                                // When Depth is one past the stack size the top entry is replaced;
                                // otherwise the proxy goes on top, at index Depth when the stack
                                // holds exactly Depth entries.
                                if (reader.Depth == list.Count + 1)
                                {
                                    list[list.Count - 1] = current;
                                }
                                else
                                {
                                    list.Add(current);
                                }
                            }
                            else if (reader.IsEmptyElement && list.Count > 0)
                            {
                                // The empty element itself was not pushed, so the top of the stack
                                // is the entry for the enclosing element, and its nullable flag
                                // decides whether a value is added to its parent's list.
                                var lastProxy = list[list.Count - 1];

                                if (lastProxy.IsNullable)
                                {
                                    var collecton = lastProxy.Parent?.Data as IList;
                                    if (collecton != null)
                                    {
                                        var reader_value = reader.Value;
                                        // A non-empty value is parsed as the parent's item type;
                                        // otherwise the item becomes String.Empty when the top
                                        // entry's item type is string, and null for any other
                                        // type.
                                        var val = !String.IsNullOrEmpty(reader_value)
                                            ? ValueDeserializer.DeserializeValue(reader_value,
                                                lastProxy.Parent.ItemsType, (IEnumerable<object>)null)
                                            : (lastProxy.ItemsType == typeof(string) ? String.Empty : null);

                                        collecton.Add(val);
                                    }
                                }
                            }
                        }
                        break;
                    case XmlNodeType.EndElement:
                        // Each pop matches one push, and the hook runs on the object before its
                        // proxy leaves the stack, so it sees any text already written into it.
                        SerializerHelper.CallAfterLoadFromXml(list[list.Count - 1].Data);

                        list.RemoveAt(list.Count - 1);
                        break;
                    case XmlNodeType.Text:
                        // Text belongs to the innermost open element, which is the top of the
                        // stack.
                        ReaderObjectProxy proxyText = list[list.Count - 1];
                        // The proxy's Data becomes the raw text; the parsed value goes into the
                        // parent object or list below, not into the proxy.
                        proxyText.Data = reader.Value;

                        if (proxyText.IsArrayItem)
                        {
                            // deserialize and add to parent

                            var collectionObject = proxyText.Parent.Data as IList;
                            if (collectionObject != null)
                            {
                                // Each array item's text adds one parsed element, using the item
                                // type recorded on the collection's proxy; e.g. three item
                                // elements with text under a List<int> add three ints in document
                                // order.
                                collectionObject.Add(ValueDeserializer.DeserializeValue(reader.Value, proxyText.Parent.ItemsType, (IEnumerable<object>)null));
                            }
                        }
                        else
                        {

                            // deserialize and add to parent
                            var propInfo = FindPropertyByName(proxyText.Parent.Data, proxyText.Name);

                            // The property is looked up on the parent object by the element's
                            // name, so this overwrites the placeholder that CreateObjectAsProperty
                            // stored when the element opened.
                            if (propInfo != null)
                            {
                                // An XmlDataType attribute's DataType, when set, replaces the
                                // declared type for parsing.
                                var propType = GetPropertyType(propInfo);
                                object val = ValueDeserializer.DeserializeValue(reader.Value, propType, propInfo);
                                // For an encrypted property the raw text, not the parsed value, is
                                // given to the protector, and its decrypted Value is stored
                                // instead.
                                if (propInfo.GetCustomAttributes(typeof(XmlEncryptionAttribute), true).FirstOrDefault() is XmlEncryptionAttribute)
                                {
                                    var protector = Serializer.PropertyProtector;
                                    // EncryptedValue must be set before Value is read, since the
                                    // same protector instance from the serializer carries the
                                    // value between the two calls.
                                    protector.EncryptedValue = reader.Value;
                                    val = protector.Value;
                                }
                                propInfo.SetValue(proxyText.Parent.Data, val, null);
                            }
                        }
                        break;
				}
            }
        }

		/// <summary>
		/// Mirrors the non-generic ReadValue step for step; only the root creation, the default
		/// comparison and the typed transformer call differ.
		/// </summary>
		internal void ReadValue<T>(XmlReader reader, ref T result)
		{
            List<ReaderObjectProxy> list = new List<ReaderObjectProxy>();

            while (reader.Read())
		    {
                switch (reader.NodeType)
				{
                    case XmlNodeType.Element:
                        // Create new result

                        if (reader.Depth == 0)
				            {
                            var transformer = Serializer.DocumentTransformer;
                            if (transformer != null)
                            {
                                int version;
                                if (!Int32.TryParse(reader.GetAttribute(transformer.VersionAttributeName, transformer.RootAttributeNamespaceValue), out version))
                                {
                                    version = 0;
                                }

                                if (version != transformer.CurrentVersion)
                                {
                                    // The typed transformer call returns a T, so no cast is needed
                                    // on the result.
                                    result = transformer.UpdateAndRead<T>(reader.BaseURI, version);
                                    return;
                                }
                            }

                            // Create Result Object

                            if (Comparer<T>.Default.Compare(result, default(T)) == 0)
                            {
                                // Comparer<T>.Default compares with default(T), so a null
                                // reference or a default struct is replaced by a new T from its
                                // parameterless constructor, and any other T passed in is filled
                                // in place.
                                result = Activator.CreateInstance<T>();
                                SerializerHelper.CallBeforeLoadFromXml(result);
                            }

                            list.Add(new ReaderObjectProxy { Data = result });
				            }

                        // Create a property Object

                        ReaderObjectProxy parent = reader.Depth != 0 ? 
                            list[reader.Depth - 1] : new ReaderObjectProxy() { Data = result, Name = reader.Name, Parent = null };
                        
                        ReaderObjectProxy current = reader.Depth == 0 ? parent : CreateObjectAsProperty(parent, reader);
                        // Unmapped siblings are skipped here the same way as in the non-generic
                        // form, including the pop when Skip lands on the parent's end tag.
                        while (current == null)
                        {
                            reader.Skip();
                            if (reader.EOF) break;
                            if (reader.NodeType == XmlNodeType.EndElement)
                            {
                                SerializerHelper.CallAfterLoadFromXml(list[list.Count - 1].Data);
                                list.RemoveAt(list.Count - 1);
                                break;
                            }
                            current = CreateObjectAsProperty(parent, reader);
                        }

                        if (current != null)
                        {
                            // Read simple value attributes

                            if (current?.Data != null)
                            {
                                for (int i = 0; i < reader.AttributeCount; i++)
                                {
                                    reader.MoveToAttribute(i);
                                    string propertyName = reader.Name;
                                    reader.ReadAttributeValue();
                                    SetSimpleValue(current.Data, propertyName, reader.Value);
                                }
                            }

                            reader.MoveToElement();

                            // The same stack rule holds: only non-empty elements below the root
                            // are pushed, keeping pushes and EndElement pops in balance.
                            if (reader.Depth > 0 && !reader.IsEmptyElement)
                            {
                                if (reader.Depth == list.Count + 1)
                                {
                                    list[list.Count - 1] = current;
                                }
                                else
                                {
                                    list.Add(current);
                                }
                            }
                            else if (reader.IsEmptyElement && list.Count > 0)
                            {
                                var lastProxy = list[list.Count - 1];

                                if (lastProxy.IsNullable)
                                {
                                    var collecton = lastProxy.Parent?.Data as IList;
                                    if (collecton != null)
                                    {
                                        var reader_value = reader.Value;
                                        var val = !String.IsNullOrEmpty(reader_value)
                                            ? ValueDeserializer.DeserializeValue(reader_value,
                                                lastProxy.Parent.ItemsType, (IEnumerable<object>)null)
                                            : (lastProxy.ItemsType == typeof(string) ? String.Empty : null);

                                        collecton.Add(val);
                                    }
                                }
                            }
                        }
                        break;
                    case XmlNodeType.EndElement:
                        // Pops the entry pushed for the matching start element after its
                        // after-load hook runs.
                        SerializerHelper.CallAfterLoadFromXml(list[list.Count - 1].Data);

                        list.RemoveAt(list.Count - 1);
                        break;
                    case XmlNodeType.Text:
                        ReaderObjectProxy proxyText = list[list.Count - 1];
                        proxyText.Data = reader.Value;

                        if (proxyText.IsArrayItem)
                        {
                            // deserialize and add to parent

                            var collectionObject = proxyText.Parent.Data as IList;
                            if (collectionObject != null)
                            {
                                collectionObject.Add(ValueDeserializer.DeserializeValue(reader.Value, proxyText.Parent.ItemsType, (IEnumerable<object>)null));
                            }
                        }
                        else
                        {

                            // deserialize and add to parent
                            var propInfo = FindPropertyByName(proxyText.Parent.Data, proxyText.Name);

                            if (propInfo != null)
                            {
                                var propType = GetPropertyType(propInfo);
                                object val = ValueDeserializer.DeserializeValue(reader.Value, propType, propInfo);
                                if (propInfo.GetCustomAttributes(typeof(XmlEncryptionAttribute), true).FirstOrDefault() is XmlEncryptionAttribute)
                                {
                                    var protector = Serializer.PropertyProtector;
                                    protector.EncryptedValue = reader.Value;
                                    val = protector.Value;
                                }
                                propInfo.SetValue(proxyText.Parent.Data, val, null);
                            }
                        }
                        break;
				}
            }
        }

        /// <summary>
        /// Maps the element at the reader to a proxy under rootObj: a property of rootObj.Data
        /// found by its Xml* name, or else an item of the collection that rootObj stands for.
        /// Returns null when neither matches, and the caller then skips the element. For a property
        /// it stores an initial value at once, so the property is set even if no text follows.
        /// </summary>
        private ReaderObjectProxy CreateObjectAsProperty(ReaderObjectProxy rootObj, XmlReader reader)
        {
            if (rootObj == null) return null;

            ReaderObjectProxy readerObjectProxy = null;
            string name = reader.Name;
            var prop = FindPropertyByName(rootObj.Data, name);
            if (prop == null)
            {
                XmlArrayItemAttribute attribute;
                if (IsElementArrayItem(rootObj, name, out attribute))
                {
                    // {NAME} is array item

                    readerObjectProxy = new ReaderObjectProxy
                    {
                        IsArrayItem = true,
                        Parent = rootObj,
                        Name = name,
                        IsNullable = attribute.IsNullable
                    };

                    // A handler of the serializer's array-item event may override the item type; a
                    // null answer falls back to the type recorded when the collection element was
                    // opened.
                    var itemType = Serializer.RaiseGetArrayItemType() ?? rootObj.ItemsType;
                    // Objects are created and added to the list now so nested elements can fill
                    // them; string and enum items get no object here and are added when their text
                    // arrives.
                    if (itemType != typeof(string) && !itemType.IsEnum)
                    {
                        var proxyObj = Activator.CreateInstance(itemType);
                        SerializerHelper.CallBeforeLoadFromXml(proxyObj);

                        (rootObj.Data as IList)?.Add(proxyObj);
                        readerObjectProxy.Data = proxyObj;
                    }
                    else if (itemType == typeof(string) && reader.IsEmptyElement && readerObjectProxy.IsNullable)
                    {
                        (rootObj.Data as IList)?.Add(String.Empty);
                    }
                }
            }
            else
            {
                // {NAME} is property of {rootObj}

                object obj;
                // A string property starts as String.Empty, and an element with no text leaves
                // that value in place.
                if (prop.PropertyType == typeof (string))
                {
                    obj = string.Empty;
                }
                else
                {
                    Type type = null;

                    object val = null;
                    try
                    {
                        type = GetPropertyType(prop);
                        // An existing value on the parent is reused, so an instance or collection
                        // already held by the owner is filled rather than replaced.
                        val = prop.GetValue(rootObj.Data, null);
                        obj = val ?? Activator.CreateInstance(type);
                        SerializerHelper.CallBeforeLoadFromXml(obj);
                    }
                    catch (Exception ex)
                    {
                        // Any failure while reading or creating the value is rethrown with the
                        // property name, the declared and effective type and the existing value,
                        // wrapping the original exception.
                        throw new InvalidOperationException(string.Format("Serializer error. Failed to read property. Name: {0};\nType: {1};\nPropertyType: {2};\nExistenValue: {3}\nException: {4}", prop.Name, prop.PropertyType.FullName, type?.FullName, val, ex), ex);
                    }
                }

                // Only the first XmlEncryption attribute found is looked at.
                var encryptionAttributes = prop.GetCustomAttributes(typeof (XmlEncryptionAttribute), true);
                if (encryptionAttributes.Length > 0)
                {
                    var attr = encryptionAttributes[0] as XmlEncryptionAttribute;
                    if (attr != null)
                    {
                        // The initial value is passed through the protector as text and the result
                        // stored; the element's real text is handled later by the Text case.
                        string enc = obj is string ? (string)obj : obj.ToString();
                        var protector = Serializer.PropertyProtector;
                        protector.EncryptedValue = enc;
                        enc = protector.Value;
                        prop.SetValue(rootObj.Data, enc, null);
                    }
                    else
                    {
                        // \skip encryption

                        prop.SetValue(rootObj.Data, obj, null);
                    }
                }
                else
                {
                    // \set deserialized
                    
                    prop.SetValue(rootObj.Data, obj, null);
                }

                readerObjectProxy = new ReaderObjectProxy
                {
                    Data = obj,
                    Name = name,
                    Parent = rootObj,
                };

                // A string is IEnumerable too, so a string property also gets an ItemsType here.
                if (obj is IEnumerable)
                {
                    // The item type comes from the XmlArrayItem Type on the owner's property, with
                    // string as the fallback.
                    readerObjectProxy.ItemsType = GetArrayItemType(rootObj.Data, name);
                }
            }

            return readerObjectProxy;
        }

        /// <summary>
        /// obj is the proxy of a collection element and its Parent holds the object that declares
        /// the collection. Scans that object's properties for one whose XmlArray name equals the
        /// collection element's name and whose XmlArrayItem name equals elementName; the first
        /// match wins and its item attribute is returned. E.g.
        /// [XmlArray("Files")][XmlArrayItem("File")] gives true for a File element inside Files.
        /// </summary>
        private bool IsElementArrayItem(ReaderObjectProxy obj, string elementName, out XmlArrayItemAttribute attribute)
        {
            if (obj.Parent == null)
            {
                attribute = null;
                return false;
            }

            var properties = obj.Parent.Data.GetType().GetProperties();

            foreach (PropertyInfo prop in properties)
            {
                var attrs = prop.GetCustomAttributes(typeof(XmlArrayAttribute), true);

                if (attrs.Length == 0) continue;

                // Only the first XmlArray and the first XmlArrayItem attribute of a property are
                // compared, so further item names on the same property do not match.
                var arrAttr = attrs[0] as XmlArrayAttribute;

                if (arrAttr == null || arrAttr.ElementName != obj.Name) continue;

                var items = prop.GetCustomAttributes(typeof(XmlArrayItemAttribute), true);
                if (items.Length == 0) continue;

                var item = items[0] as XmlArrayItemAttribute;
                if (item == null || item.ElementName != elementName) continue;
                
                attribute = item;
                return true;
            }
            attribute = null;
            return false;
        }

		/// <summary>
		/// Compares name with each public property's XmlElement, XmlAttribute and XmlArray names,
		/// in that order, and returns the first property in GetProperties order that matches any of
		/// them. A property without one of these attributes never matches, even when its CLR name
		/// equals name, and null comes back when nothing matches. Element and attribute names share
		/// this one lookup.
		/// </summary>
		private PropertyInfo FindPropertyByName(object obj, string name)
		{
			var props = obj.GetType().GetProperties();

            foreach (PropertyInfo prop in props)
				{
                var objElement = prop.GetCustomAttributes(typeof(XmlElementAttribute), true);
                if (objElement.Length != 0)
                {
                    // check by element

                    var element = objElement[0] as XmlElementAttribute;
                    if (element != null && element.ElementName == name)
						{
                        return prop;
						}
					}

                // check by attribute

				var objAttribute = prop.GetCustomAttributes(typeof(XmlAttributeAttribute), true);

				if (objAttribute.Length > 0)
				{
					var attribute = objAttribute[0] as XmlAttributeAttribute;
					if (attribute != null && attribute.AttributeName == name)
					{
						return prop;
					}
				}
                var objArray = prop.GetCustomAttributes(typeof(XmlArrayAttribute), true);
                if (objArray.Length != 0)
                {
                    var array = objArray[0] as XmlArrayAttribute;
                    if (array != null && array.ElementName == name)
                    {
                        return prop;
                    }
                }
            }
            return null;
        }

        /// <summary>
        /// Returns the Type from an XmlDataType attribute when one is set, else the declared
        /// property type; callers use it both to parse text and to create instances.
        /// </summary>
        private Type GetPropertyType(PropertyInfo property)
        {
            var dataTypeArrtibutes = property.GetCustomAttributes(typeof(XmlDataTypeAttribute), true);
            if (dataTypeArrtibutes.Length > 0)
            {
                var dt = dataTypeArrtibutes[0] as XmlDataTypeAttribute;
                if (dt != null && dt.DataType != null)
                {
                    return dt.DataType;
                }
            }

            return property.PropertyType;
        }

        /// <summary>
        /// Looks up the collection property by its XML name on the owner and returns its
        /// XmlArrayItem Type; string is returned when the property, the attribute or its Type is
        /// missing.
        /// </summary>
        private Type GetArrayItemType(object obj, string collectionName)
        {
            var prop = FindPropertyByName(obj, collectionName);
            if (prop != null)
            {
                var itemAttributes = prop.GetCustomAttributes(typeof(XmlArrayItemAttribute), true);
                if (itemAttributes.Length > 0)
                {
                    var item = itemAttributes[0] as XmlArrayItemAttribute;
                    if (item != null && item.Type != null)
                    {
                        return item.Type;
                    }
                }
            }

            return typeof(string);
        }

        /// <summary>
        /// Assigns one attribute's text to the matching property of obj; attribute names that match
        /// no property are ignored.
        /// </summary>
        private void SetSimpleValue(object obj, string propertyName, string value)
        {
            var prop = FindPropertyByName(obj, propertyName);
            if (prop != null)
            {
                var type = GetPropertyType(prop);
                // The text is parsed even for an encrypted property; the parse result is then not
                // used, and the protector's output is stored instead.
                var simpleValue = ValueDeserializer.DeserializeValue(value, type, prop);

                var encryptionAttributes = prop.GetCustomAttributes(typeof(XmlEncryptionAttribute), true);
                if (encryptionAttributes.Length > 0)
                {
                    // \has XmlEncryptionAttribute

                    var attr = encryptionAttributes[0] as XmlEncryptionAttribute;
                    if (attr != null)
                    {
                        // \has valid XmlEncryptionAttribute

                        var protector = Serializer.PropertyProtector;
                        // Decryption starts from the raw attribute text, not from the parsed
                        // value.
                        protector.EncryptedValue = value;

                        prop.SetValue(obj, protector.Value, null);
                    }
                    else
                    {
                        // \skip encryption
                        prop.SetValue(obj, simpleValue, null);
                    }
                }
                else
                {
                    prop.SetValue(obj, simpleValue, null);
                }
            }
        }


		/// <summary>
		/// Loads the whole document into memory, checks its version the same way ReadValue does,
		/// then fills obj from the root element. obj must already be an instance, because its
		/// runtime type is what gets filled and what the transformer is asked to read.
		/// </summary>
		internal void ReadObject_v2(XmlReader xmlReader, ref object obj)
		{
			var xDocument = XDocument.Load(xmlReader);

			var transformer = Serializer.DocumentTransformer;
			if (transformer != null)
			{
				int version;
				// The version attribute's local name and namespace both come from the transformer.
				var attr = xDocument.Root.Attribute(XName.Get(transformer.VersionAttributeName, transformer.RootAttributeNamespaceValue));
				if (attr == null || !Int32.TryParse(attr.Value, out version))
				{
					version = 0;
				}

				if (version != transformer.CurrentVersion)
				{
					// The runtime type of obj decides what the transformer reads, and the
					// transformer's result replaces obj.
					obj = transformer.UpdateAndRead(xmlReader.BaseURI, version, obj.GetType());
					return;
				}
			}

			ReadObject_v2(xDocument.Root, ref obj);
		}

		/// <summary>
		/// Wraps the recursive load in the object's before- and after-load hooks; obj is filled in
		/// place and not replaced here.
		/// </summary>
		internal void ReadObject_v2(XElement xElement, ref object obj)
		{
			SerializerHelper.CallBeforeLoadFromXml(obj);
			LoadObjectProperties(xElement, obj);
			SerializerHelper.CallAfterLoadFromXml(obj);
		}

		/// <summary>
		/// Fills obj from xElement using SerializerHelper's property descriptions: attribute-mapped
		/// properties first, then element-mapped, then array-mapped. Each property is matched to
		/// the first node with its NodeName, and properties with no matching node keep their
		/// current value. Nested objects are filled by recursion, each bracketed by its own hooks.
		/// </summary>
		private void LoadObjectProperties(XElement xElement, object obj)
		{
			IEnumerable<SerializerHelper.PropertyInfoEx> propertyInfoExs = SerializerHelper.GetPropertyInfos(obj.GetType());

			//read Atrributes
			var corrXElement = obj as XElement;
			// An XElement target is first passed with the property list to CleanupXml, before any
			// values are read.
			if (corrXElement != null)
				SerializerHelper.CleanupXml(corrXElement, propertyInfoExs);

			if (xElement.HasAttributes)
			{
				var xattrs = xElement.Attributes();

				var atPropertyInfos = propertyInfoExs.Where(p => p.AtrtributeAttribute != null);
					foreach (var propertyInfo in atPropertyInfos)
					{
						var xattr = xattrs.Where(p => p.Name == propertyInfo.NodeName).FirstOrDefault();
						if (xattr != null)
						{
						// Attribute text is parsed with the property's default values, and for
						// encrypted properties the value is turned into text and passed through
						// the protector.
						object val = ValueDeserializer.DeserializeValue(xattr.Value, propertyInfo.PropertyType, propertyInfo.DefaultValues);
						var encryptionAttr = propertyInfo.EncryptionAttribute;
						if (encryptionAttr != null)
						{
							string enc = val is string ? (string)val : val.ToString();
							var protector = Serializer.PropertyProtector;
							protector.EncryptedValue = enc;
							val = protector.Value;
						}
						propertyInfo.PropertyInfo.SetValue(obj, val, null);
					}
				}
			}

			if (xElement.HasElements)
			{
                // Deal with elements

				var xElements = xElement.Elements();
				//read Elements
				var elemPropertyInfos = propertyInfoExs.Where(p => p.ElementAttribute != null);

				foreach (var propertyInfo in elemPropertyInfos)
				{

					var xElmnt = xElements.Where(p => p.Name == propertyInfo.NodeName).FirstOrDefault();
					if (xElmnt == null)
						continue;

					object val;
					// Types that ValueDeserializer can parse come from the element's text, with an
					// empty element giving null as the input.
					if (ValueDeserializer.CanDeserialize(propertyInfo.PropertyType))
					{
						val = ValueDeserializer.DeserializeValue(xElmnt.IsEmpty ? null : xElmnt.Value, propertyInfo.PropertyType, propertyInfo.DefaultValues);
						if (propertyInfo.EncryptionAttribute != null && val is string)
						{
							var protector = Serializer.PropertyProtector;
							protector.EncryptedValue = (string)val;
							val = protector.Value;
						}
					}
					else if (typeof(XElement).IsAssignableFrom(propertyInfo.PropertyType))
					{
						//Create XElement
						val = Activator.CreateInstance(propertyInfo.PropertyType, new[] { xElmnt });
					}
					else
					{
						//obtain exsisting value  
						val = propertyInfo.PropertyInfo.GetValue(obj, null);

						// Complex values reuse the instance already on the property, and only when
						// it is null is a new one made with the parameterless constructor.
						if (val == null)
						{
							//create new value and laod data from xml
							val = Activator.CreateInstance(propertyInfo.PropertyType);
						}
					}

					// Every non-null value, parsed ones included, is then loaded recursively from
					// the same element, so attributes and children mapped on its own type are read
					// too.
					if (val != null)
					{
                      SerializerHelper.CallBeforeLoadFromXml(val);
                      LoadObjectProperties(xElmnt, val);
					  SerializerHelper.CallAfterLoadFromXml(val);
                    }

					// The property is written even when val is null.
					propertyInfo.PropertyInfo.SetValue(obj, val, null);
				}

				var arrPropertyInfos = propertyInfoExs.Where(p => p.ArrayAttribute != null);
				foreach (var propertyInfo in arrPropertyInfos)
				{
					var xElmnt = xElements.Where(p => p.Name == propertyInfo.NodeName).FirstOrDefault();
					if (xElmnt == null)
						continue;
                    // The array-item event can override the declared item type for this whole
                    // collection.
                    var arrayItemType = Serializer.RaiseGetArrayItemType() ?? propertyInfo.ArrayItemType;

					object propertyValue = propertyInfo.PropertyInfo.GetValue(obj, null);
					if (propertyValue == null)
					{
						// A missing collection is created: a non-array type through its
						// parameterless constructor, an array as an empty array of the item type
						// that is grown below.
						if (!propertyInfo.PropertyType.IsArray)
						{
							propertyValue = Activator.CreateInstance(propertyInfo.PropertyType);
						}
						else
						{
                            propertyValue = Array.CreateInstance(arrayItemType, 0);
						}
					}

					List<object> itemList = new List<object>();

           	        // Only children named like the item element are read, and other children of
           	        // the container are left for the recursive load below.
           	        foreach (var item in xElmnt.Elements().Where(p => p.Name == propertyInfo.ArrayItemNodeName).ToList())
					{
						// An empty item with no attributes and no children is dropped unless the
						// item attribute allows null.
						if (!item.IsEmpty || item.HasAttributes || item.HasElements || propertyInfo.ArrayItemAttribute.IsNullable)
						{
							object itemObj;

                            if (ValueDeserializer.CanDeserialize(propertyInfo.ArrayItemType))
							{
                                // An empty simple item becomes null, and for string items that
                                // null becomes String.Empty.
                                itemObj = (item.IsEmpty) ? null : ValueDeserializer.DeserializeValue(item.Value, arrayItemType, (IEnumerable<object>)null);
                                if (itemObj == null && arrayItemType == typeof(string))
                                {
                                    itemObj = string.Empty;
				}
                            }
                            else if (typeof(XElement).IsAssignableFrom(arrayItemType))
				{
                                //Create XElement
                                itemObj = Activator.CreateInstance(arrayItemType, new[] { item });
				}
				else
				{
                                //create new value and laod data from xml
                                itemObj = Activator.CreateInstance(arrayItemType);
				}

                            // Hooks and recursion run only for non-null items.
                            if (itemObj != null)
				{
                          SerializerHelper.CallBeforeLoadFromXml(itemObj);
                            LoadObjectProperties(item, itemObj);
                          SerializerHelper.CallAfterLoadFromXml(itemObj);
                    }

                            // A null is kept only when items are nullable; e.g. four nullable
                            // items, one of them empty, give four entries including one null.
                            if (itemObj != null || propertyInfo.ArrayItemAttribute.IsNullable)
                        itemList.Add(itemObj);
				}
                    }


                    // With an add method the items are appended to whatever the collection already
                    // holds.
                    if (propertyInfo.ArrayItemAddMethod != null)
                    {
                        SerializerHelper.CallBeforeLoadFromXml(propertyValue);
                        itemList.ForEach(item => propertyInfo.ArrayItemAddMethod.Invoke(propertyValue, new object[] { item }));
				    }
                    else if (propertyInfo.PropertyType.IsArray && itemList.Count > 0)
                    {
                        var arr = propertyValue as Array;
                        // Arrays cannot grow, so a new one holds the old items followed by the new
                        // ones; e.g. an existing array of 2 and 3 read items give length 5, with
                        // the new items at indexes 2 to 4.
                        var newArray = Array.CreateInstance(arrayItemType, arr.Length + itemList.Count);

                        propertyValue = newArray;
                        Array.Copy(arr, 0, newArray, 0, arr.Length);

                        SerializerHelper.CallBeforeLoadFromXml(propertyValue);
                        Array.Copy(itemList.ToArray(), 0, newArray, arr.Length, itemList.Count);
                    }

                    // The container element is then read for attributes and elements mapped on the
                    // collection type itself.
                    LoadObjectProperties(xElmnt, propertyValue);
                    SerializerHelper.CallAfterLoadFromXml(propertyValue);

					// The collection is written back, which matters for arrays because a new
					// instance replaced the old one.
					propertyInfo.PropertyInfo.SetValue(obj, propertyValue, null);
				}
			}
            // /Deal with elements
        }

	}
}
