/*
 * Declares a disposable encryption service: key-based overloads for byte arrays and keyless
 * overloads for strings.
 */
using System;
using System.Security.Cryptography;
using Convert = System.Convert;

namespace Net.Tortevik.BackupCore.XSerialization
{
    internal interface IDataProtector : IDisposable
    {
        byte[] Encrypt(string key, byte[] data);
        string Encrypt(string data);
        byte[] Decrypt(string key, byte[] data);
        string Decrypt(string data);
    }
}
