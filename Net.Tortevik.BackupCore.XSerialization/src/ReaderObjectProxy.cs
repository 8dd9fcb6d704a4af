/*
 * A plain data holder for one node: its object, name, parent proxy, item type, and the array-item
 * and nullable flags.
 */
using System;

namespace Net.Tortevik.BackupCore.XSerialization
{
    internal class ReaderObjectProxy
    {
        public object Data { get; set; }
        public string Name { get; set; }
        public ReaderObjectProxy Parent { get; set; }
        public bool IsArrayItem { get; set; }
        public Type ItemsType { get; set; }
        public bool IsNullable { get; set; }
    }
}
