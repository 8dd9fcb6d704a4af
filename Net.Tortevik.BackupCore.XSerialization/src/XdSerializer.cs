/*
 * Front object through which callers read and write settings graphs. Reads go to a lazily created
 * XDataReader and writes to a lazily created XDataWriter, and both are built with this instance so
 * they can call back for events and for the property protector. Each public read or write checks
 * its reader or writer argument and stores a fresh event-args object for the call. It then clears
 * that object in a finally block, so the internal Raise helpers reach handlers only while a call
 * is running. The encryption flag and default prefix are kept here and copied into the
 * PropertyProtector, which is built on first use from keys that CreatePropertyProtectors handlers
 * supply and is dropped by Dispose.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using System.Xml.Linq;
using Net.Tortevik.BackupCore.Legacy;

namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// Entry point for reading and writing. Event arguments live in instance fields during one
    /// call, so one instance must not run calls in parallel.
    /// </summary>
    public class XdSerializer : IDisposable
    {
        #region Const & Static fields

        /// <summary>
        /// Prefix and URI pairs that the writer declares as xmlns on the root element when an
        /// object is written; changing a URI changes the files produced.
        /// </summary>
        public const string XsiNamespace = "xsi";
        public const string XsiSpace = "http://www.w3.org/2001/XMLSchema-instance";
        public const string XsdNamespace = "xsd";
        public const string XsdSpace = "http://www.w3.org/2001/XMLSchema";
        public const string TortevikNamespace = "tortevik";
        public const string TortevikSpace = "http://www.tortevik.net/2012/XMLSchema";

        #endregion

        /// <summary>
        /// Created on first use through the Reader and Writer properties and kept for the life of
        /// the instance.
        /// </summary>
        private XDataReader _reader;
        private XDataWriter _writer;

        /// <summary>
        /// Read without the lock by the two setters below and by Dispose; it is written only under
        /// _syncRoot or by Dispose.
        /// </summary>
        private volatile PropertyProtector _propertyProtector;
        private string _defaultProtectedPrefix;
        private bool _encryptProtectedProperties;
        /// <summary>
        /// Guards only the building of the protector.
        /// </summary>
        private readonly object _syncRoot;

        public XdSerializer(bool encryptProtectedProperties)
        {
            _syncRoot = new object();
            // Goes through the setter, but no protector exists yet, so this only stores the flag;
            // the default prefix starts null, so writing an encrypted property throws until
            // DefaultProtectedPrefix is set.
            EncryptProtectedProperties = encryptProtectedProperties;
        }

        #region Methods

        public object ReadXml(XmlReader reader, Type type)
        {
            if (reader == null)
                throw new ArgumentNullException("reader", "The argument cannot be null");

            // ReadValue may replace this through the ref, so the method returns whatever object
            // the reader leaves there.
            object value = XDataReader.GetDefault(type);
            // The event args exist only for the duration of the read; RaiseGetArrayItemType
            // returns null outside it.
            ArrayItemTypeEventArgs = new ReaderEventArgs<Type>(reader);
            try
            {
                // The before hook sees the starting value, and the after hook sees the one
                // ReadValue left in place, which may be a different object.
                SerializerHelper.CallBeforeLoadFromXml(value);
                Reader.ReadValue(reader, type, ref value);
                SerializerHelper.CallAfterLoadFromXml(value);
            }
            finally
            {
                ArrayItemTypeEventArgs = null;
            }

            return value;
        }

        public T ReadXml<T>(XmlReader reader)
        {
            // Starts from default(T), so for reference types the reader receives null and must
            // create the instance itself; the v2 overloads create one first.
            T value = default(T);
            ReadXml(reader, ref value);
            return value;
        }

        public void ReadXml<T>(XmlReader reader, ref T value)
        {
            if (reader == null)
                throw new ArgumentNullException("reader", "The argument cannot be null");

            ArrayItemTypeEventArgs = new ReaderEventArgs<Type>(reader);
            try
            {
                SerializerHelper.CallBeforeLoadFromXml(value);
                Reader.ReadValue(reader, ref value);
                SerializerHelper.CallAfterLoadFromXml(value);
            }
            finally
            {
                ArrayItemTypeEventArgs = null;
            }
        }

        #region New Method

        private void LoadXmlToObject(XmlReader xmlReader, ref object value)
        {
            if (xmlReader == null)
                throw new ArgumentNullException(nameof(xmlReader), @"The argument cannot be null");

            // The v2 reader fills an existing instance, so it needs a non-null target; public
            // overloads create one with a parameterless constructor.
            if (value == null)
                throw new ArgumentNullException(nameof(value), @"The argument cannot be null");

            ArrayItemTypeEventArgs = new ReaderEventArgs<Type>(xmlReader);
            try
            {
                // Unlike ReadXml, this path calls no load hooks itself.
                Reader.ReadObject_v2(xmlReader, ref value);
            }
            finally
            {
                ArrayItemTypeEventArgs = null;
            }
        }

        public T ReadXml_v2<T>(XmlReader xmlReader)
        {
            T value = default(T);
            ReadXml_v2(xmlReader, ref value);
            return value;
        }

        public object ReadXml_v2(XmlReader xmlReader, Type type)
        {
            // Throws when type has no public parameterless constructor.
            object value = Activator.CreateInstance(type);
            LoadXmlToObject(xmlReader, ref value);
            return value;
        }

        public void ReadXml_v2<T>(XmlReader xmlReader, ref T value)
        {
            // Equals(value, null) works for any T: a boxed struct is never null, so value types
            // are read into their current value and only null references get a new instance.
            if (Equals(value, null))
                value = Activator.CreateInstance<T>();
            object obj = value;
            LoadXmlToObject(xmlReader, ref obj);
            // For a value type the reader worked on a boxed copy, so this cast is how its changes
            // reach the caller's variable.
            value = (T)obj;
        }

        public void ReadXml_v2<T>(XElement xElement, ref T value)
        {
            if (Equals(value, null))
                value = Activator.CreateInstance<T>();
            object obj = value;
            // This reader serves only as the source for the item-type event args; the data is read
            // from the XElement itself, and the using disposes the reader when the call ends.
            using (XmlReader elementReader = xElement.CreateReader())
            {
                ArrayItemTypeEventArgs = new ReaderEventArgs<Type>(elementReader);
                try
                {
                    Reader.ReadObject_v2(xElement, ref obj);
                }
                finally
                {
                    ArrayItemTypeEventArgs = null;
                }
            }
            value = (T)obj;
        }

        #endregion

        #endregion

        /// <summary>
        /// Lazily created with a back reference to this serializer, which the reader uses to raise
        /// events.
        /// </summary>
        internal XDataReader Reader => _reader ?? (_reader = new XDataReader(this));

        #region Events

        public event EventHandler<ReaderEventArgs<Type>> GetArrayItemType;

        protected void RaiseGetArrayItemType(ReaderEventArgs<Type> e)
        {
            GetArrayItemType?.Invoke(this, e);
        }

        /// <summary>
        /// Returns null when no read is running, when no handler is attached, or when handlers
        /// leave Result unset.
        /// </summary>
        internal Type RaiseGetArrayItemType()
        {
            ReaderEventArgs<Type> e = ArrayItemTypeEventArgs;
            if (e == null)
                return null;
            // Result is cleared before each raise so an answer from an earlier item is not reused.
            e.Result = null;
            RaiseGetArrayItemType(e);
            return e.Result;
        }

        /// <summary>
        /// Set at the start of each read and nulled in finally; RaiseGetArrayItemType uses it as
        /// its gate.
        /// </summary>
        protected ReaderEventArgs<Type> ArrayItemTypeEventArgs { get; private set; }

        #endregion

        #region Methods

        public void WriteXml<T>(XmlWriter writer, T obj, string root = null)
        {
            if (writer == null)
                throw new ArgumentNullException("writer", "The argument cannot be null");

            // One args object is reused for every array item of this call; RaiseWriteArrayItemObj
            // overwrites Element each time, so a handler that keeps the args sees later items.
            WriterEventArgs = new WriterEventArgs(writer);
            try
            {
                Writer.WriteXml(writer, obj, root);
            }
            finally
            {
                WriterEventArgs = null;
            }
        }

        #region New Method

        public void WriteXml_v2<T>(XmlWriter writer, T obj, string root = null)
        {
            if (writer == null)
                throw new ArgumentNullException("writer", "The argument cannot be null");

            WriterEventArgs = new WriterEventArgs(writer);
            try
            {
                Writer.WriteXml_v2(writer, obj, root);
            }
            finally
            {
                WriterEventArgs = null;
            }
        }

        #endregion

        #endregion

        /// <summary>
        /// Lazily created with a back reference, used for the protector, the transformer and the
        /// array-item event.
        /// </summary>
        internal XDataWriter Writer => _writer ?? (_writer = new XDataWriter(this));

        #region Events

        public event EventHandler<WriterEventArgs> WriteArrayItem;

        protected void RaiseWriteArrayItem(WriterEventArgs e)
        {
            WriteArrayItem?.Invoke(this, e);
        }

        /// <summary>
        /// Does nothing outside a write call; inside one, the writer calls it after an item's start
        /// element and before its content, and handlers run synchronously.
        /// </summary>
        internal void RaiseWriteArrayItemObj(object element)
        {
            WriterEventArgs e = WriterEventArgs;
            if (e == null)
                return;
            e.Element = element;
            RaiseWriteArrayItem(e);
        }

        protected WriterEventArgs WriterEventArgs { get; private set; }

        #endregion

        #region Properties

        public IDocumentTransformer DocumentTransformer { get; set; }

        /// <summary>
        /// Built once, under a lock with double checking on a volatile field, so concurrent first
        /// use raises CreatePropertyProtectors only once. Key providers added after that point are
        /// not seen until Dispose resets it.
        /// </summary>
        internal PropertyProtector PropertyProtector
        {
            get
            {
                if (_propertyProtector == null)
                {
                    lock (_syncRoot)
                    {
                        if (_propertyProtector == null)
                        {
                            // Handlers run while _syncRoot is held, and the field stays null until
                            // the end of this block.
                            List<PropertyProtectorKeyInfo> protectorKeys = RaiseCreatePropertyProtectors();
                            // Takes the flag and prefix current at this moment; later changes
                            // reach it through the setters below.
                            var protector = new PropertyProtector(EncryptProtectedProperties,
                                DefaultProtectedPrefix);
                            // Each key info becomes its own DataProtector with its own Aes
                            // instance, stored under its Prefix, so "A:" and "AB:" can both hold
                            // keys; a null Prefix makes AddOrUpdate throw ArgumentNullException,
                            // the protector is then not stored, and the next access raises the
                            // event again.
                            if (protectorKeys != null)
                                foreach (KeyValuePair<string, IDataProtector> x in from x in protectorKeys
                                                                                   let encryptionKey = new EncryptionKey(x.IV, x.Key)
                                                                                   select new KeyValuePair<string, IDataProtector>(x.Prefix, new DataProtector(encryptionKey)))
                                {
                                    IDataProtector dp = x.Value;
                                    // A later key info with the same prefix replaces an earlier
                                    // one.
                                    _ = protector.DataProtectors.AddOrUpdate(x.Key, s => dp,
                                        (s, protector1) => dp);
                                }
                            // Published only after all keys are added, so a thread passing the
                            // unlocked check never sees a half-filled protector.
                            _propertyProtector = protector;
                        }
                    }
                }
                return _propertyProtector;
            }
        }

        public event EventHandler<CreatePropertyProtectorsEventArgs> CreatePropertyProtectors;

        public string DefaultProtectedPrefix
        {
            get
            {
                return _defaultProtectedPrefix;
            }
            set
            {
                _defaultProtectedPrefix = value;
                PropertyProtector protector = _propertyProtector;
                // Setting the prefix or encryption flag also updates an already built protector,
                // so changes take effect without rebuilding it.
                if (protector != null) protector.DefaultProtectedPrefix = _defaultProtectedPrefix;
            }
        }

        #endregion

        #region Private & Protected Methods

        protected List<PropertyProtectorKeyInfo> RaiseCreatePropertyProtectors()
        {
            List<PropertyProtectorKeyInfo> protectorKeyInfos;
            EventHandler<CreatePropertyProtectorsEventArgs> handler = CreatePropertyProtectors;
            // With no handler this returns null, which leaves the protector with no keyed
            // protectors.
            if (handler != null)
            {
                // A fresh list for each raise; every subscribed handler appends to the same list,
                // and an exception from a handler propagates out of the PropertyProtector getter.
                protectorKeyInfos = new List<PropertyProtectorKeyInfo>();
                handler(this, new CreatePropertyProtectorsEventArgs(protectorKeyInfos));
            }
            else
                protectorKeyInfos = null;
            return protectorKeyInfos;
        }

        public bool EncryptProtectedProperties
        {
            get
            {
                return _encryptProtectedProperties;
            }
            set
            {
                // Turning this off after values were written makes later reads return the stored
                // text, prefix included, as the value.
                _encryptProtectedProperties = value;
                PropertyProtector p = _propertyProtector;
                if (p != null) p.EncryptProtectedProperties = _encryptProtectedProperties;
            }
        }

        #endregion

        public void Dispose()
        {
            // Clearing the field lets the next access rebuild the protector with fresh keys.
            _propertyProtector?.Dispose();
            // The reader, the writer and the event subscriptions survive, so the instance stays
            // usable after Dispose.
            _propertyProtector = null;
        }
    }
}
