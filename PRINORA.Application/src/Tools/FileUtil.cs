using System.IO;
using System.Linq;

namespace Net.Tortevik.SqlBak.Tools.Files
{
    public static class FileUtil
    {
        /// <summary>
        /// Characters a file name may not hold on Windows, where the application runs, besides those
        /// the current system refuses.
        /// </summary>
        private static readonly char[] InvalidFileNameChars =
            Path.GetInvalidFileNameChars().Union("\\/:*?\"<>|").ToArray();

        /// <summary>
        /// Replaces each character a file name may not hold, such as the / and : of a date and time,
        /// with an underscore.
        /// </summary>
        public static string CorrectFileName(string fileName)
        {
            if (string.IsNullOrEmpty(fileName))
                return fileName;

            var chars = fileName.ToCharArray();
            for (int i = 0; i < chars.Length; i++)
            {
                if (InvalidFileNameChars.Contains(chars[i]))
                    chars[i] = '_';
            }
            return new string(chars);
        }
    }
}
