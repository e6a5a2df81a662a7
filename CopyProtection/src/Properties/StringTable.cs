namespace CopyProtection.Properties
{
    /// <summary>Holds the program's encoded text literals.</summary>
    internal sealed class StringTable
    {
        private static readonly char[] key;
        private static readonly string[] cache;

        /// <summary>
        /// Hands back the decoded literal for the given index, caching it on first use.
        /// </summary>
        internal static string GetString(int index)
        {
            int slot = index ^ 221022233;
            string text = cache[slot];
            if (text != null)
                return text;

            string encoded;
            switch (slot)
            {
                case 0:
                    encoded = "Ϣ⨷➵㑏";
                    break;
                case 3:
                    encoded = "⨫⟒";
                    break;
                default:
                    encoded = string.Empty;
                    break;
            }

            int length = encoded.Length;
            char[] chars = new char[length];
            int keyLength = key.Length;
            for (int i = 0; i < length; i++)
                chars[i] = (char)(encoded[i] ^ key[(i + index) % keyLength]);
            text = new string(chars);
            cache[slot] = text;
            return text;
        }

        static StringTable()
        {
            key = new char[]
            {
                'ጓ', 'Τ', '⩶', '⟼', '㐃', '\u0C11', '㿬', 'ざ'
            };
            cache = new string[58];
        }
    }
}
