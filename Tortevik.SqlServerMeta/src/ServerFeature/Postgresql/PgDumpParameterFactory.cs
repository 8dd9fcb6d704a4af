/*
 * Maps a pg_dump version to the parameters it supports, using a table of known releases from 7.3
 * to 12.0. An exact match returns its own entry. Any other version falls back to the nearest lower
 * release, or to the newest entry when no release is lower.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using Tortevik.SqlServerMeta.ServerFeature.Postgresql.Versions;

namespace Tortevik.SqlServerMeta.ServerFeature.Postgresql
{
    public static class PgDumpParameterFactory
    {
        /// <summary>
        /// Because this is an expression-bodied property, the table and its feature objects are
        /// rebuilt on every access. Entries must stay in ascending version order for the lookup
        /// below.
        /// </summary>
        private static List< (Version version, IPgDumpVersionFeature pgDumpVersion) > AllKnowVersion =>
            new List < (Version version, IPgDumpVersionFeature pgDumpVersion) >
                {
                    (new Version(7,3), new SupportedParametersFor73()),
                    (new Version(7,4), new SupportedParametersFor74()),
                    (new Version(8, 0), new SupportedParametersFor80()),
                    (new Version(8, 1), new SupportedParametersFor81()),
                    (new Version(8, 2), new SupportedParametersFor82()),
                    (new Version(8, 3), new SupportedParametersFor83()),
                    (new Version(8, 4), new SupportedParametersFor84()),
                    (new Version(9, 0), new SupportedParametersFor90()),
                    (new Version(9, 1), new SupportedParametersFor91()),
                    (new Version(9, 2), new SupportedParametersFor92()),
                    (new Version(9, 3), new SupportedParametersFor93()),
                    (new Version(9, 4), new SupportedParametersFor94()),
                    (new Version(9, 5), new SupportedParametersFor95()),
                    (new Version(9, 6), new SupportedParametersFor96()),
                    (new Version(10, 0), new SupportedParametersFor100()),
                    (new Version(11, 0), new SupportedParametersFor110()),
                    (new Version(12, 0), new SupportedParametersFor120())
                };

        private static IPgDumpVersionFeature GetFeature(Version version)
        {
            var value = AllKnowVersion.FirstOrDefault(pair => pair.version == version);
            // A default tuple has a null version, so any real match differs from it.
            if (value != default((Version version, IPgDumpVersionFeature pgDumpVersion)))
            {
                return value.pgDumpVersion;
            }
            // Entries ascend, so the last lower one is the nearest release: 10.5 gives 10.0, and
            // 7.3.1 gives 7.3 because Version(7,3) does not equal Version(7,3,1).
            var minVersion = AllKnowVersion.LastOrDefault(pair => pair.version < version);
            // When nothing is lower, as for 7.0, the newest entry, 12.0, is used.
            var maxVersion = minVersion == default((Version version, IPgDumpVersionFeature pgDumpVersion))
                                 ? AllKnowVersion.Last()
                                 : minVersion;
            return maxVersion.pgDumpVersion;
        }

        public static string[] GetSupportedParameter(Version pgDumpVersion)
        {
            return GetFeature(pgDumpVersion).SupportedParameters;
        }

        public static string[] GetUnsupportedParameters(Version version)
        {
            var supportedParameters = GetSupportedParameter(version);
            // Pools the parameters of every known release and removes duplicates, then keeps those
            // the chosen release lacks, compared by exact, case-sensitive string equality.
            return AllKnowVersion.SelectMany(tuple => tuple.pgDumpVersion.SupportedParameters)
                .Distinct()
                .Where(s => supportedParameters.All(s1 => (s1 != s)))
                .ToArray();
        }
    }
}
