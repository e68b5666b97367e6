using System;

namespace DalnoNo
{
    /// <summary>
    /// Number base conversions for the offsets, lengths and header bytes of ic archives.
    /// </summary>
    static class Converters
    {
        /// <summary>"1a" or "1A" in base 16 gives 26.</summary>
        public static int BaseToDecimal(string number, int fromBase)
        {
            return Convert.ToInt32(number, fromBase);
        }

        /// <summary>Upper-case digits, no prefix: 0x5A in base 16 gives "5A".</summary>
        public static string DecimalToBase(int number, int toBase)
        {
            return Convert.ToString(number, toBase).ToUpperInvariant();
        }
    }
}
