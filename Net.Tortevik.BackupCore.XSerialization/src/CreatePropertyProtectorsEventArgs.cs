using System;
using System.Collections.Generic;

namespace Net.Tortevik.BackupCore.XSerialization
{
    /// <summary>
    /// Raised once, when the serializer first needs its protector; handlers add their keys.
    /// </summary>
    public class CreatePropertyProtectorsEventArgs : EventArgs
    {
        public CreatePropertyProtectorsEventArgs(List<PropertyProtectorKeyInfo> propertyProtectorKeys)
        {
            PropertyProtectorKeys = propertyProtectorKeys;
        }

        public List<PropertyProtectorKeyInfo> PropertyProtectorKeys { get; private set; }
    }
}
