/*
 * Event arguments that pass an XmlWriter to a handler, with an element object that only this
 * assembly can set.
 */
using System;
using System.Xml;

namespace Net.Tortevik.BackupCore.XSerialization
{
    public class WriterEventArgs : EventArgs
    {
        public WriterEventArgs(XmlWriter writer)
        {
            Writer = writer;
        }

        public XmlWriter Writer { get; private set; }

        public Object Element { get; internal set; }
    }
}
