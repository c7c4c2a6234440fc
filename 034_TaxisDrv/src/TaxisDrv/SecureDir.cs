/*
 * Computes a text fingerprint of a directory and stores or checks it. ComputeDirectoryHash sorts
 * the file paths and skips excluded names. For each remaining file it appends the lowercased file
 * name and the Base64 SHA-1 hash of its UTF-8 text, then hashes the whole string again and also
 * writes that value to hash.txt in the same directory. WriteDirectoryHash saves the value under
 * PrintDefinitions.HASH_FILENAME. CompareDirectoryHash recomputes and compares it, returning
 * noErrorOnMissing when that file does not exist.
 */
using System;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;

namespace TaxisDrv
{
    /// <summary>
    /// A SerializableDictionary with nothing added, used as the print parameter bag by the
    /// GenerateHTML overloads.
    /// </summary>
    public class PrintParams : Tools.SerializableDictionary
    {
    }
}
namespace TaxisDrv
{
    public static class SecureDir
    {
        private static SHA1Managed sha1 = new SHA1Managed();
        /// <summary>
        /// Compared against lowercased file names, so entries must be lowercase.
        /// </summary>
        public static readonly string[] ExcludeList = new string[] { "empty.gif" };
        private static string GetMD5HashString(string str)
        {
            return Convert.ToBase64String(sha1.ComputeHash(Encoding.UTF8.GetBytes(str)));
        }
        public static void WriteDirectoryHash(string path)
        {
            File.WriteAllText(Path.Combine(path, Print.PrintDefinitions.HASH_FILENAME), ComputeDirectoryHash(path));
        }
        public static bool CompareDirectoryHash(string path, bool noErrorOnMissing)
        {
            string srPath = Path.Combine(path, Print.PrintDefinitions.HASH_FILENAME);
            if (!File.Exists(srPath))
                return noErrorOnMissing;
            string savedHash = File.ReadAllText(srPath);
            string newHash = ComputeDirectoryHash(path);
            return (savedHash == newHash);
        }

        public static string ComputeDirectoryHash(string path)
        {
            return ComputeDirectoryHash(path, "*.*", ExcludeList);
        }
        public static string ComputeDirectoryHash(string path, string mask, string[] exludeList)
        {
            StringBuilder sb = new StringBuilder();
            string[] files = Directory.GetFiles(path, mask);

            string fName = String.Empty;
            // Sorting by full path makes the result independent of the order in which
            // Directory.GetFiles returns files.
            foreach (string f in files.OrderBy(GetKey))
            {
                fName = Path.GetFileName(f).ToLower();
                if (exludeList == null || !exludeList.Contains(fName))
                {
                    sb.Append(fName);
                    string fo = File.ReadAllText(f);
                    sb.Append(GetMD5HashString(fo));
                }
            }
            File.WriteAllText(Path.Combine(path, "hash.txt"), GetMD5HashString(sb.ToString()));
            return GetMD5HashString(sb.ToString());
        }
        static string GetKey(string name)
        {
            return name;
        }
    }
}
