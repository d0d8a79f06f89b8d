/*
 * Derives short activation codes by SHA-256 hashing strings into lowercase hex and slicing the
 * digest.
 */
using System;
using System.Security.Cryptography;
using System.Text;

namespace CommonCheque
{
    public static class Key
    {
        public static string GetHashString(this string valueforhash)
        {
            if (valueforhash == "") { return valueforhash; };
            using (var sha256 = SHA256.Create())
            {
                var hash = sha256.ComputeHash(Encoding.UTF8.GetBytes(valueforhash));
                // Yields 64 lowercase hex characters, two per digest byte.
                var t = BitConverter.ToString(hash).Replace("-", "").ToLower();
                return t;
            }
        }
        public static string GetActiveKey(string systemId, string softId)
        {
            // Hashes softId followed by systemId and keeps hex characters 3 through 9.
            var code = GetHashString(softId + systemId).Replace("-", "").Substring(3, 7).ToLower();
            return code;
        }
    }
}
