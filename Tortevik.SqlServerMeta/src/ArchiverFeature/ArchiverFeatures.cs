/*
 * String constants for archive and executable file extensions.
 */
namespace Tortevik.SqlServerMeta.ArchiverFeature
{
    public static class ArchiverFeatures
    {
        public const string FileExtension7Zip = ".7z";
        /// <summary>
        /// Read as a regular expression, \d matches one digit, so this entry describes a numbered
        /// volume file.
        /// </summary>
        public const string FileExtension7ZipVolumeZip = ".zip.\\d";
        public const string FileExtension7ZipVolume7Zip = ".7z.\\d";
        public const string FileExtensionZip = ".zip";
        public const string FileExtensionZipVolume = ".z\\d";
        public const string FileExtensionExe = ".exe";
    }
}
