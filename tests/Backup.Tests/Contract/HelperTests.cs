/*
 * Checks small contract helpers. These cover VersionInfo parsing and its comparison operators, and
 * the mapping between AmazonS3StorageClass values and their EnumMember strings. They also cover
 * joining domain and user names for SQL credentials, and proxy settings text that shows credential
 * lengths instead of values. V fails the test at once if parsing fails, so the other tests can
 * write versions as plain strings.
 */
using System;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.Destination.AmazonS3;
using PRINORA.Channel.Contract.DataContract.Ext;
using PRINORA.Channel.Contract.DataContract.Proxy;
using Xunit;

namespace Backup.Tests.Contract
{
    public class HelperTests
    {
        private static VersionInfo V(string text)
        {
            Assert.True(VersionInfo.TryParse(text, out VersionInfo v));
            return v;
        }

        [Fact]
        public void TryParseReadsUpToFourParts()
        {
            // A missing fourth part reads as zero. ToString gives three parts for these inputs and
            // four when a fourth is read.
            VersionInfo v = V("1.2.3");
            Assert.Equal(new[] { 1, 2, 3, 0 }, new[] { v.MajorVersion, v.MinorVersion, v.PatchVersion, v.RevisionVersion });
            Assert.Equal("1.2.3", v.ToString());
            // Parts past the fourth are dropped, and an unreadable part such as x reads as zero
            // instead of failing the parse.
            Assert.Equal("4.5.6.7", V("4.5.6.7.8").ToString());
            Assert.Equal("0.2.0", V("x.2").ToString());
            // An empty string fails and leaves the out value null. A string made only of dots
            // fails as well.
            Assert.False(VersionInfo.TryParse("", out VersionInfo none));
            Assert.Null(none);
            Assert.False(VersionInfo.TryParse("...", out _));
        }

        [Fact]
        public void ComparisonsOrderByTheFirstDifferentPart()
        {
            // Parts compare as numbers, not text: 2 against 10 in the second part puts 1.2.3 below
            // 1.10.
            Assert.True(V("1.2.3") < V("1.10"));
            Assert.True(V("2.0") > V("1.99.99"));
            Assert.True(V("1.2") == V("1.2.0.0"));
            Assert.True(V("1.2") <= V("1.2.0"));
            Assert.True(V("1.2") >= V("1.2.0"));
            Assert.False(V("1.3") <= V("1.2"));
        }

        [Fact]
        public void AVersionIsNeitherBelowNorAboveItself()
        {
            VersionInfo v = V("3.1");
            VersionInfo none = null;
#pragma warning disable CS1718
            Assert.False(v < v);
            Assert.False(v > v);
            Assert.True(v <= v);
            Assert.True(v >= v);
#pragma warning restore CS1718
            // A null on either side makes < and > false, null against null included.
            Assert.False(none < none);
            Assert.False(none > none);
            Assert.False(v < none);
            Assert.False(none > v);
        }

        [Fact]
        public void EnumMemberExtMapsNamesAndMemberValues()
        {
            // StandardInfrequentAccess maps to its attribute text, while a number with no defined
            // member gives null.
            Assert.Equal("STANDARD_IA", AmazonS3StorageClass.StandardInfrequentAccess.GetEnumMemberAttrValue<AmazonS3StorageClass>());
            Assert.Equal("Unknown", AmazonS3StorageClass.Unknown.GetEnumMemberAttrValue<AmazonS3StorageClass>());
            Assert.Null(((AmazonS3StorageClass)42).GetEnumMemberAttrValue<AmazonS3StorageClass>());
            Assert.Equal(AmazonS3StorageClass.ReducedRedundancy, "REDUCED_REDUNDANCY".GetEnumMemberValue<AmazonS3StorageClass>());
            // A string that matches no member maps to Unknown instead of throwing.
            Assert.Equal(AmazonS3StorageClass.Unknown, "GLACIER".GetEnumMemberValue<AmazonS3StorageClass>());
            // A type argument that is not an enum throws ArgumentException.
            Assert.Throws<ArgumentException>(() => 1.GetEnumMemberAttrValue<int>());
        }

        [Fact]
        public void CombineUserNameJoinsDomainAndUser()
        {
            // Domain and user are joined with a backslash. A null or empty domain leaves the user
            // alone, and a null user with an empty domain gives an empty string.
            Assert.Equal("CORP\\bob", LocalSqlCredentialsInfo.CombineUserName("CORP", "bob"));
            Assert.Equal("bob", LocalSqlCredentialsInfo.CombineUserName(null, "bob"));
            Assert.Equal(string.Empty, LocalSqlCredentialsInfo.CombineUserName("", null));
            Assert.Equal("CORP\\sa", new RemoteSqlCredentialsInfo { Domain = "CORP", UserName = "sa" }.GetFullUserName());
            Assert.Equal("sa", new LocalSqlCredentialsInfo { UserName = "sa" }.GetFullUserName());
        }

        [Fact]
        public void WebProxySettingsToStringShowsOnlyCredentialLengths()
        {
            // ToString is expected to print the address as is, but the user name and password only
            // as lengths, nine and seven here, never their values.
            string text = new WebProxySettingsInfo { Enabled = true, Address = "127.0.0.1:3128", UserName = "proxyuser", Password = "hunter2" }.ToString();

            Assert.Contains("Address: \"127.0.0.1:3128\"", text);
            Assert.Contains("UserName.Length: \"9\"", text);
            Assert.Contains("Password.Length: \"7\"", text);
            Assert.DoesNotContain("hunter2", text);
            Assert.DoesNotContain("proxyuser", text);
            // With no password set, the length field is printed empty.
            Assert.Contains("Password.Length: \"\"", new WebProxySettingsInfo().ToString());
        }
    }
}
