/*
 * Converts between enum members and their EnumMemberAttribute text: one method maps a value to
 * that text and the other maps text back to a value. Both throw ArgumentException unless T is an
 * enum.
 */
using System;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Ext
{
	public static class EnumMemberExt
	{
		public static string GetEnumMemberAttrValue<T>( this object enumVal ) where T: struct, IConvertible
		{
			var enumType = typeof( T );

			if ( !enumType.IsEnum )
			{
				throw new ArgumentException( "T must be an enumerated type." );
			}

			// The member is found by the ToString text of enumVal, which may be any non-null
			// object; an undefined value such as 5, or a flags combination such as "A, B", names
			// no member and returns null.
			var member =
				enumType
					.GetMember( enumVal.ToString( ) )
					.FirstOrDefault( );

			if ( member == null )
				return null;

			// If the attribute is missing or has no Value, the plain member name is returned.
			return
				member
					.GetCustomAttributes( false )
					.OfType<EnumMemberAttribute>( )
					.FirstOrDefault( )?.Value ?? enumVal.ToString( );
		}

		public static T GetEnumMemberValue<T>( this string enumVal ) where T : struct, IConvertible
		{
			var enumType = typeof( T );

			if ( !enumType.IsEnum )
			{
				throw new ArgumentException( "T must be an enumerated type." );
			}

			// Returns the first value, in GetValues order, whose attribute text equals enumVal
			// exactly. Members without the attribute never match, even by name. No match gives
			// default(T), which is 0.
			return System.Enum.GetValues( enumType )
				.Cast<T>( )
				.FirstOrDefault( x => enumType
					.GetMember( x.ToString( CultureInfo.InvariantCulture ) )
					.FirstOrDefault( ) != null &&
				     enumType
					     .GetMember( x.ToString( CultureInfo.InvariantCulture ) )
					     .FirstOrDefault( )
					     .GetCustomAttributes( false )
					     .OfType<EnumMemberAttribute>( ).Any( x1 => x1.Value == enumVal ) );
		}
	}
}
