/*
 * Declares the mapped types that the serializer tests read and write. JobSettings covers
 * attributes with defaults, nested elements, an interface-typed property, plain and SkipEmpty
 * arrays, and serialization callbacks. Account serves the encryption tests and Connection the
 * version-upgrade tests.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Net.Tortevik.BackupCore.XSerialization;

namespace Backup.Tests.XSerialization
{
    public interface IShape
    {
        double Size { get; set; }
    }

    public class Circle : IShape
    {
        [XmlAttribute("size")]
        public double Size { get; set; }
    }

    public class Target
    {
        [XmlAttribute("path")]
        public string Path { get; set; }

        /// <summary>
        /// XmlDefaultValue matches the initializer, so a Target with port 21 writes no port
        /// attribute, and reading one without that attribute leaves 21 in place.
        /// </summary>
        [XmlAttribute("port"), XmlDefaultValue(21)]
        public int Port { get; set; } = 21;
    }

    [XmlRoot("job")]
    public class JobSettings
    {
        [XmlAttribute("name")]
        public string Name { get; set; }

        [XmlAttribute("retries"), XmlDefaultValue(3)]
        public int Retries { get; set; } = 3;

        [XmlElement("note")]
        public string Note { get; set; }

        [XmlElement("started")]
        public DateTime Started { get; set; }

        [XmlElement("target")]
        public Target Target { get; set; }

        /// <summary>
        /// The interface cannot be created directly, so XmlDataType supplies Circle, which is the
        /// type the round-trip test expects back.
        /// </summary>
        [XmlElement("shape"), XmlDataType(typeof(Circle))]
        public IShape Shape { get; set; }

        [XmlArray("databases"), XmlArrayItem("db")]
        public List<string> Databases { get; set; }

        [XmlArray("ports"), XmlArrayItem("port")]
        public int[] Ports { get; set; }

        /// <summary>
        /// With SkipEmpty, an empty list writes no element at all, as the round-trip test checks on
        /// Extra. Databases and Ports use plain XmlArray.
        /// </summary>
        [XmlArrayEx("targets", SkipEmpty = true), XmlArrayItem("target")]
        public List<Target> Targets { get; set; }

        [XmlArrayEx("extra", SkipEmpty = true), XmlArrayItem("item")]
        public List<string> Extra { get; set; }

        /// <summary>
        /// Counters raised by the callbacks below, so tests can check that each hook ran exactly
        /// once for one write or one read.
        /// </summary>
        public int Serializing { get; private set; }

        public int Serialized { get; private set; }

        public int Deserialized { get; private set; }

        [OnSerializing]
        private void OnSerializing(StreamingContext context) => Serializing++;

        [OnSerialized]
        private void OnSerialized(StreamingContext context) => Serialized++;

        [OnDeserialized]
        private void OnDeserialized(StreamingContext context) => Deserialized++;
    }

    [XmlRoot("account")]
    public class Account
    {
        [XmlAttribute("user")]
        public string User { get; set; }

        [XmlAttribute("password"), XmlEncryption("password")]
        public string Password { get; set; }
    }

    [XmlRoot("connection")]
    public class Connection
    {
        [XmlAttribute("host")]
        public string Host { get; set; }

        [XmlAttribute("port")]
        public int Port { get; set; }

        [XmlElement("user")]
        public string User { get; set; }
    }
}
