/*
 * Turns values into XML text, returning null for a null value or for one that Object.Equals
 * matches to any supplied default value.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Xml.Serialization;

namespace Net.Tortevik.BackupCore.XSerialization
{
	public static class ValueSerializer
	{
		private static readonly String[] InvalidCharacters = new[] { Char.ConvertFromUtf32(0xfffe), Char.ConvertFromUtf32(0xffff) };

		public static String SerializeValue(Object value, PropertyInfo propertyInfo)
		{
			return SerializeValue(value, propertyInfo.GetCustomAttributes<XmlDefaultValueAttribute>().Select(p => p.GetDefaultValue()));
		}

		/// <summary>
		/// Strings have U+FFFE and U+FFFF removed, and a char 0 becomes an empty string. Other
		/// value types format with the invariant culture, so 1.5 gives "1.5", and reference types
		/// use ToString.
		/// </summary>
		public static String SerializeValue(Object value, IEnumerable<object> defaultValues = null)
		{
			if (value == null || defaultValues != null && defaultValues.Where(p => Object.Equals(p, value)).Any())
				return null;
			else
			{
				String result;

				Type type = value.GetType();

				if (type == typeof(string))
				{
					result = value as String;

					if (!String.IsNullOrEmpty(result))
						result = InvalidCharacters.Aggregate(result, (current, invalidCharacter) => current.Replace(invalidCharacter, String.Empty));
				}
				else if (type == typeof(char))
					result = ((char)value == 0) ? string.Empty : Convert.ToString(value);
				else if (type.IsValueType)
					result = Convert.ToString(value, CultureInfo.InvariantCulture);
				else
					result = value.ToString();

				return result;
			}
		}

		/// <summary>
		/// True only for value types and string.
		/// </summary>
		public static bool CanSerialize(Type type)
		{
			return
				type.IsValueType ||
				type == typeof(string);
		}
	}
}
