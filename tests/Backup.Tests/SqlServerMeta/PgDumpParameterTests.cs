/*
 * Checks how PgDumpParameterFactory maps a server Version to lists of pg_dump options: one call
 * gives the options allowed for that version, the other the options to strip. The tests compare
 * results for 9.2 and 12.0 and pin the lookup rule for versions that have no exact entry, both
 * between entries and below all of them.
 */
using System;
using Tortevik.SqlServerMeta.ServerFeature.Postgresql;
using Xunit;

namespace Backup.Tests.SqlServerMeta
{
    public class PgDumpParameterTests
    {
        [Fact]
        public void SupportedAndUnsupportedParametersFollowTheVersion()
        {
            string[] supported92 = PgDumpParameterFactory.GetSupportedParameter(new Version(9, 2));
            Assert.Contains("--section", supported92);
            Assert.DoesNotContain("-Fc", supported92);

            string[] unsupported92 = PgDumpParameterFactory.GetUnsupportedParameters(new Version(9, 2));
            Assert.Contains("--if-exists", unsupported92);
            Assert.Contains("-j", unsupported92);
            Assert.DoesNotContain("--section", unsupported92);

            // At 12.0 the expected unsupported set changes: --if-exists is allowed again, while
            // -Ft, -i and --oids are dropped.
            string[] unsupported12 = PgDumpParameterFactory.GetUnsupportedParameters(new Version(12, 0));
            Assert.Contains("-Ft", unsupported12);
            Assert.Contains("-i", unsupported12);
            Assert.Contains("--oids", unsupported12);
            Assert.DoesNotContain("--if-exists", unsupported12);
        }

        [Fact]
        public void UnknownVersionUsesTheNearestLowerOne()
        {
            // 10.0.0 is not equal to the 10.0 entry but above it; 13.0 takes 12.0.
            Assert.Contains("--oids", PgDumpParameterFactory.GetSupportedParameter(new Version(10, 0, 0)));
            // System.Version treats an unset Build as -1, so Version(10,0,0) compares above
            // Version(10,0). It is expected to get the 10.0 list, which holds --oids but lacks
            // --no-comments.
            Assert.DoesNotContain("--no-comments", PgDumpParameterFactory.GetSupportedParameter(new Version(10, 0, 0)));
            Assert.Equal(PgDumpParameterFactory.GetSupportedParameter(new Version(12, 0)), PgDumpParameterFactory.GetSupportedParameter(new Version(13, 0)));
        }

        [Fact]
        public void VersionBelowEveryEntryUsesTheNewest()
        {
            // A version under the lowest entry has no lower match, and the test expects it to get
            // the 12.0 list.
            Assert.Equal(PgDumpParameterFactory.GetSupportedParameter(new Version(12, 0)), PgDumpParameterFactory.GetSupportedParameter(new Version(7, 2)));
        }
    }
}
