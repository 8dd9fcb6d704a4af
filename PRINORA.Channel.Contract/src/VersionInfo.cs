/*
 * A four-part version number (major, minor, patch, revision) that can be serialized as a data
 * contract, parsed from a dotted string and compared. Equality and every ordering operator use
 * TakeFirstPosition. It walks both versions' parts in the fixed order from EnumerateVersionNumbers
 * and finds the first part that differs. The ordering operators decide from that part alone.
 * GetHashCode reads the same four properties, so versions that compare equal hash alike.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract
{
	[DataContract]
	public class VersionInfo
	{
		public VersionInfo( )
		{
		}

		public VersionInfo( int majorVersion, int minorVersion, int patchVersion, int revisionVersion )
			: this( )
		{
			MajorVersion = majorVersion;
			MinorVersion = minorVersion;
			PatchVersion = patchVersion;
			RevisionVersion = revisionVersion;
		}

		[DataMember]
		public int MajorVersion
		{
			get;
			set;
		}

		[DataMember]
		public int MinorVersion
		{
			get;
			set;
		}

		[DataMember]
		public int PatchVersion
		{
			get;
			set;
		}

		[DataMember]
		public int RevisionVersion
		{
			get;
			set;
		}

		public override string ToString( )
		{
			return RevisionVersion != 0
				? $"{MajorVersion}.{MinorVersion}.{PatchVersion}.{RevisionVersion}"
				: $"{MajorVersion}.{MinorVersion}.{PatchVersion}";
		}

		/// <summary>
		/// The yield order sets comparison priority: an earlier part always outranks every later
		/// one.
		/// </summary>
		protected IEnumerable<int> EnumerateVersionNumbers( )
		{
			yield return MajorVersion;
			yield return MinorVersion;
			yield return PatchVersion;
			yield return RevisionVersion;
		}

		/// <summary>
		/// Walks both versions part by part and returns the index of the first pair that satisfies
		/// the condition, or -1 if none does. The pair's values come back in n1 and n2; they stay 0
		/// when the result is -1.
		/// </summary>
		protected static int TakeFirstPosition( VersionInfo v1, VersionInfo v2, Func<int, int, bool> condition, out int n1, out int n2 )
		{
			var result = -1;
			n1 = 0;
			n2 = 0;
			using ( var enum1 = v1.EnumerateVersionNumbers( ).GetEnumerator( ) )
			{
				using ( var enum2 = v2.EnumerateVersionNumbers( ).GetEnumerator( ) )
				{
					int? current1 = enum1.MoveNext( ) ? (int?)enum1.Current : null;
					int? current2 = enum2.MoveNext( ) ? (int?)enum2.Current : null;
					var index = 0;
					// Both sequences always yield four numbers, so the loop compares all four
					// parts unless the condition matches first.
					while ( current1.HasValue && current2.HasValue )
					{
						if ( condition( current1.GetValueOrDefault( ), current2.GetValueOrDefault( ) ) )
						{
							result = index;
							n1 = current1.Value;
							n2 = current2.Value;
							break;
						}

						current1 = enum1.MoveNext( ) ? (int?)enum1.Current : null;
						current2 = enum2.MoveNext( ) ? (int?)enum2.Current : null;
						index++;
					}
				}
			}

			return result;
		}

		protected bool Equals( VersionInfo other )
		{
			// Versions are equal when no part differs.
			return TakeFirstPosition( this, other, ( n1, n2 ) => n1 != n2, out _, out _ ) == -1;
		}

		public override bool Equals( object obj )
		{
			if ( ReferenceEquals( null, obj ) )
				return false;
			if ( ReferenceEquals( this, obj ) )
				return true;
			// Runtime types must match exactly, so a derived instance never equals a plain
			// VersionInfo with the same numbers.
			if ( obj.GetType( ) != GetType( ) )
				return false;
			return Equals( (VersionInfo) obj );
		}

		public override int GetHashCode( )
		{
			unchecked
			{
				// The parts are mixed by multiplying by 397 and XOR-ing the next one; unchecked
				// lets the multiplication wrap on overflow instead of throwing.
				var hashCode = MajorVersion;
				hashCode = ( hashCode * 397 ) ^ MinorVersion;
				hashCode = ( hashCode * 397 ) ^ PatchVersion;
				hashCode = ( hashCode * 397 ) ^ RevisionVersion;
				return hashCode;
			}
		}

		public static bool TryParse( string value, out VersionInfo versionInfo )
		{
			if ( string.IsNullOrEmpty( value ) )
			{
				versionInfo = null;
				return false;
			}

			var parsedSplitedNotEmpty =
				value
					.Split( '.' )
					.Where( x => !string.IsNullOrEmpty( x ) )
					.Take( 4 )
					.ToArray( );

			// This catches input made only of dots, such as "...", where every segment is empty.
			if ( parsedSplitedNotEmpty.Length == 0 )
			{
				versionInfo = null;
				return false;
			}

			var majorStr = parsedSplitedNotEmpty.Length > 0 ? parsedSplitedNotEmpty[ 0 ] : string.Empty;
			var minorStr = parsedSplitedNotEmpty.Length > 1 ? parsedSplitedNotEmpty[ 1 ] : string.Empty;
			var patchStr = parsedSplitedNotEmpty.Length > 2 ? parsedSplitedNotEmpty[ 2 ] : string.Empty;
			var revisionStr = parsedSplitedNotEmpty.Length > 3 ? parsedSplitedNotEmpty[ 3 ] : string.Empty;

			if ( !int.TryParse( majorStr, out var major ) )
				major = 0;

			if ( !int.TryParse( minorStr, out var minor ) )
				minor = 0;

			if ( !int.TryParse( patchStr, out var patch ) )
				patch = 0;

			if ( !int.TryParse( revisionStr, out var revision ) )
				revision = 0;

			versionInfo = new VersionInfo
			{
				MajorVersion = major,
				MinorVersion = minor,
				PatchVersion = patch,
				RevisionVersion = revision
			};

			return true;
		}

		/// <summary>
		/// Two nulls are equal through ReferenceEquals; a single null is never equal to a version.
		/// </summary>
		public static bool operator ==( VersionInfo v1, VersionInfo v2 )
		{
			var result = ReferenceEquals( v1, v2 );
			if ( !result && !ReferenceEquals( null, v1 ) && !ReferenceEquals( null, v2 ) )
				result = TakeFirstPosition( v1, v2, ( n1, n2 ) => n1 != n2, out _, out _ ) == -1;

			return result;
		}

		public static bool operator !=( VersionInfo v1, VersionInfo v2 )
		{
			return !( v1 == v2 );
		}

		public static bool operator <( VersionInfo v1, VersionInfo v2 )
		{
			// A null operand gives false.
			var result = false;
			if ( result == false && !ReferenceEquals( null, v1 ) && !ReferenceEquals( null, v2 ) )
			{
				// Only the first differing part decides the result. For 1.2.10 against 1.10.0 the
				// index is 1 and 2 < 10, so the result is true. When the versions are equal the
				// index is -1, which gives false.
				var index = TakeFirstPosition( v1, v2, ( n1, n2 ) => n1 != n2, out var value1, out var value2 );
				result = index != -1 && value1 < value2;
			}

			return result;
		}

		public static bool operator >( VersionInfo v1, VersionInfo v2 )
		{
			var result = false;
			if ( result == false && !ReferenceEquals( null, v1 ) && !ReferenceEquals( null, v2 ) )
			{
				var index = TakeFirstPosition( v1, v2, ( n1, n2 ) => n1 != n2, out var value1, out var value2 );
				result = index != -1 && value1 > value2;
			}

			return result;
		}

		public static bool operator <=( VersionInfo v1, VersionInfo v2 )
		{
			// Reference equality makes two nulls, or the same instance, give true; a single null
			// gives false.
			var result = ReferenceEquals( v1, v2 );
			if ( result == false && !ReferenceEquals( null, v1 ) && !ReferenceEquals( null, v2 ) )
			{
				var index = TakeFirstPosition( v1, v2, ( n1, n2 ) => n1 != n2, out var value1, out var value2 );
				// Equal versions give index -1, which counts as true here.
				result = index == -1 || value1 <= value2;
			}

			return result;
		}

		public static bool operator >=( VersionInfo v1, VersionInfo v2 )
		{
			var result = ReferenceEquals( v1, v2 );
			if ( result == false && !ReferenceEquals( null, v1 ) && !ReferenceEquals( null, v2 ) )
			{
				var index = TakeFirstPosition( v1, v2, ( n1, n2 ) => n1 != n2, out var value1, out var value2 );
				result = index == -1 || value1 >= value2;
			}

			return result;
		}
	}
}
