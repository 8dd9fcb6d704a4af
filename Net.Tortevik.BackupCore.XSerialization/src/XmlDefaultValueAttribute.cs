/*
 * Gives a property's default value, either directly or, when SourceType is set, from a static
 * property of SourceType named by the DefaultValue string.
 */
using System;
using System.Reflection;
using System.Xml.Serialization;

namespace Net.Tortevik.BackupCore.XSerialization
{
	[AttributeUsage(AttributeTargets.Property, AllowMultiple = false)]
	public class XmlDefaultValueAttribute : Attribute
	{
		/// <summary>
		/// Holds the static property found on the first GetDefaultValue call; that property's value
		/// is still read anew on each call.
		/// </summary>
		private PropertyInfo _propertyInfo;


		public XmlDefaultValueAttribute(object defaultValue)
		{
			DefaultValue = defaultValue;
		}

		/// <summary>
        /// Gets the default value
        /// </summary>
		public object DefaultValue { get; }

		/// <summary>
        /// Gets the type containing a static default value property
        /// </summary>
		public Type SourceType { get; set; }

		/// <summary>
		/// With SourceType set, DefaultValue must be a non-null string naming a static property of
		/// any visibility on SourceType; otherwise an exception is thrown.
		/// </summary>
		public object GetDefaultValue()
		{
			if (SourceType != null)
			{
				if (_propertyInfo == null)
				{
					if (DefaultValue == null)
						throw new ArgumentNullException(nameof(DefaultValue));

					if (!(DefaultValue is string))
						throw new ArgumentException("DefaultValue should be a string in case $SourceType is defined.", nameof(DefaultValue));

					string propertyName = (string)DefaultValue;

					_propertyInfo = SourceType.GetProperty(propertyName, BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic);

					if (_propertyInfo == null)
						throw new Exception("Static property " + propertyName + " not found in type " + SourceType.Name);
				}

				return _propertyInfo.GetValue(null, null);
			}
			else
				return DefaultValue;
		}
	}
}
