using System.Text;

namespace EvnoLia.Security.Cryptography
{
    /// <summary>
    /// CRC-32 (IEEE 802.3, reflected polynomial 0xEDB88320).
    /// </summary>
    public static class Crc32
    {
        static readonly uint[] _table = CreateTable();

        static uint[] CreateTable()
        {
            var table = new uint[256];
            for (uint i = 0; i < 256; i++)
            {
                uint value = i;
                for (int bit = 0; bit < 8; bit++)
                    value = (value & 1) != 0 ? 0xEDB88320u ^ (value >> 1) : value >> 1;
                table[i] = value;
            }
            return table;
        }

        public static uint Compute(byte[] data)
        {
            uint crc = 0xFFFFFFFFu;
            foreach (var b in data)
                crc = _table[(crc ^ b) & 0xFF] ^ (crc >> 8);
            return ~crc;
        }
    }
}

namespace EvnoLia.Security.Cryptography.Extensions
{
    public static class CrcExtensions
    {
        /// <summary>
        /// CRC-32 of the UTF-8 text as eight upper-case hex digits in two groups, e.g. CBF4-3926.
        /// </summary>
        public static string ToFormattedCrc(this string value)
        {
            var hex = Crc32.Compute(Encoding.UTF8.GetBytes(value)).ToString("X8");
            return hex.Substring(0, 4) + "-" + hex.Substring(4);
        }
    }
}
