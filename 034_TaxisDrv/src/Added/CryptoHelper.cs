using System;
using System.Collections.Generic;
using System.Security.Cryptography;
using System.Text;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Stands in for the missing crypto helper of the CHDU code. Its cipher is not part of the
    /// source, and the values it protects (registration keys, encrypted settings) stay protected:
    /// Encrypt gives a one-way digest and Decrypt gives no plain text (an empty string), so every
    /// check built on a decrypted value fails as it does for a wrong key.
    /// </summary>
    internal static class CryptoHelper
    {
        public static string Encrypt(string value, string key)
        {
            return Digest(value, key);
        }

        public static string EncryptAes(string value, string key)
        {
            return Digest(value, key);
        }

        public static string Decrypt(string value, string key)
        {
            return string.Empty;
        }

        public static string DecryptAes(string value, string key)
        {
            return string.Empty;
        }

        /// <summary>Version of the CHDU stamp format: the version of this assembly.</summary>
        public static string GetVersion()
        {
            return typeof(CryptoHelper).Assembly.GetName().Version.ToString();
        }

        /// <summary>Pads the list with zero bytes up to the given length.</summary>
        public static void PadTo(List<byte> output, int length)
        {
            while (output.Count < length)
            {
                output.Add(0);
            }
        }

        private static string Digest(string value, string key)
        {
            using (var sha = SHA256.Create())
            {
                return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes((key ?? string.Empty) + "\0" + (value ?? string.Empty))));
            }
        }
    }
}
