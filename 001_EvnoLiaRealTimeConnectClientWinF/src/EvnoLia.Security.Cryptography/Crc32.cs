using System.Text;

namespace EvnoLia.Security.Cryptography.Extensions
{
    public static class CrcExtensions
    {
        /// <summary>
        /// CRC-32 of the UTF-8 text as eight upper-case hex digits in two groups, e.g. CBF4-3926.
        /// </summary>
        public static string ToFormattedCrc(this string value)
        {
            var hex = System.IO.Hashing.Crc32.HashToUInt32(Encoding.UTF8.GetBytes(value)).ToString("X8");
            return hex.Substring(0, 4) + "-" + hex.Substring(4);
        }
    }
}
