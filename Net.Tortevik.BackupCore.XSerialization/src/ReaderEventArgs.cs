/*
 * Event arguments that hand a handler an XmlReader and let it return a typed Result.
 */
using System;
using System.Xml;

namespace Net.Tortevik.BackupCore.XSerialization
{
    public class ReaderEventArgs<T> : EventArgs
    {
        public ReaderEventArgs(XmlReader reader)
        {
            Reader = reader;
        }

        public XmlReader Reader { get; private set; }

        public T Result { get; set; }
    }
}
