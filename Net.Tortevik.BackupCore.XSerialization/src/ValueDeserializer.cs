/*
 * Turns XML text back into typed values. DeserializeValue handles defaults, strings, enums and
 * primitives itself and passes every other type to Parse. Parse finds a way to build that type
 * from a string once and caches it as a delegate in a locked static list. Nullable types go
 * through their underlying type, recursing into DeserializeValue.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Web;

namespace Net.Tortevik.BackupCore.XSerialization
{
    public static class ValueDeserializer
    {
        private class ParseMethod
        {
            public Type Type { get; set; }
            public Func<string, object> Parse { get; set; }
        }

        /// <summary>
        /// One entry per type ever parsed; entries are added under the lock and never removed.
        /// </summary>
        private static List<ParseMethod> _parseMethods = new List<ParseMethod>();

        /// <summary>
        /// Keeps a found Parse method only if it is static and returns something assignable to the
        /// target type; otherwise it returns null so the next strategy is tried.
        /// </summary>
        private static MethodInfo ValidParseMethod(MethodInfo method, Type returnType)
        {
            MethodInfo result = method;

            if (method != null)
            {
                if (!method.IsStatic)
                    result = null;
                else if (!returnType.IsAssignableFrom(method.ReturnType))
                    result = null;
            }

            return result;
        }

        public static object DeserializeValue(string value, Type type, PropertyInfo propertyInfo)
        {
            return DeserializeValue(value, type, propertyInfo.GetCustomAttributes<XmlDefaultValueAttribute>().Select(p => p.GetDefaultValue()));
        }

        /// <summary>
        /// Strategies in order: a static Parse(string, IFormatProvider) called with the invariant
        /// culture, a static Parse(string), a constructor taking a string, then for
        /// Nullable&lt;T&gt; the constructor taking T. A type with none of these throws
        /// InvalidOperationException.
        /// </summary>
        public static object Parse(string value, Type type)
        {
            ParseMethod pm;

            lock (_parseMethods)
            {
                pm = _parseMethods.Where(p => p.Type == type).FirstOrDefault();

                if (pm == null)
                {
                    pm = new ParseMethod() { Type = type };
                    _parseMethods.Add(pm);

                    MethodInfo parse;
                    ConstructorInfo constructorInfo;

                    if ((parse = ValidParseMethod(type.GetMethod("Parse", new Type[] { typeof(string), typeof(IFormatProvider) }), type)) != null)
                    {
                        // For a non-nullable type, a null or empty string gives the type's default
                        // instance; for example, decimal gets 0 from "" and 1.5 from "1.5" through
                        // Parse with the invariant culture.
                        if (type.IsGenericType && type.GetGenericTypeDefinition() == typeof(Nullable<>))
                            pm.Parse = v => string.IsNullOrEmpty(v) ? null : parse.Invoke(type, new object[] { v, CultureInfo.InvariantCulture });
                        else
                            pm.Parse = v => { return string.IsNullOrEmpty(v) ? Activator.CreateInstance(type) : parse.Invoke(type, new object[] { v, CultureInfo.InvariantCulture }); };
                    }
                    else if ((parse = ValidParseMethod(type.GetMethod("Parse", new Type[] { typeof(string) }), type)) != null)
                    {
                        if (type.IsGenericType && type.GetGenericTypeDefinition() == typeof(Nullable<>))
                            pm.Parse = v => string.IsNullOrEmpty(v) ? null : parse.Invoke(type, new object[] { v });
                        else
                            pm.Parse = v => { return string.IsNullOrEmpty(v) ? Activator.CreateInstance(type) : parse.Invoke(type, new object[] { v }); };
                    }
                    else if ((constructorInfo = type.GetConstructor(new Type[] { typeof(string) })) != null)
                        pm.Parse = v => { return constructorInfo.Invoke(new[] { v }); };
                    else
                    {
                        // For int? the inner type is int: an empty string yields null, because a
                        // default int? boxes to null, while "5" goes through DeserializeValue to 5
                        // and is wrapped by the int? constructor.
                        Type innerType = Nullable.GetUnderlyingType(type);
                        if (innerType != null)
                        {
                            var innerConstructorInfo = type.GetConstructors().Where(p => p.GetParameters() is var pa && pa.Length == 1 && pa[0].ParameterType == innerType).FirstOrDefault();
                            if (innerConstructorInfo != null)
                                pm.Parse = v => { return string.IsNullOrEmpty(v) ? Activator.CreateInstance(type) : innerConstructorInfo.Invoke(new[] { DeserializeValue(v, innerType) }); };
                            else
                                throw new InvalidOperationException(string.Format("Cannot deserialize nullable type {0}. Constructor with generic type not found", type));
                        }
                        else
                            throw new InvalidOperationException(string.Format("Cannot deserialize type {0}. Parse method or constructor with string is not defined", type));
                    }
                }
            }

            return pm.Parse(value);
        }

        /// <summary>
        /// A null value returns the first default when defaults exist; an empty string does not.
        /// Strings are HTML-decoded, and enums parse case-insensitively, with an empty value giving
        /// the boxed int 0. Primitives use Convert.ChangeType with the invariant culture, and
        /// everything else goes to Parse.
        /// </summary>
        public static object DeserializeValue(string value, Type type, IEnumerable<object> defaultValues = null)
        {
            if (value == null && defaultValues != null && defaultValues.Any())
                return defaultValues.First();
            else
            {
                if (type == typeof(string))
                    return HttpUtility.HtmlDecode(value);
                else if (type.IsEnum)
                    return string.IsNullOrEmpty(value) ? 0 : Enum.Parse(type, value, true);
                else if (type.IsPrimitive)
                    return Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
                else
                    return Parse(value, type);
            }
        }

        /// <summary>
        /// True only for value types and string, the same rule that ValueSerializer.CanSerialize
        /// uses.
        /// </summary>
        public static bool CanDeserialize(Type type)
        {
            return
                type.IsValueType ||
                type == typeof(string);
        }
    }
}
