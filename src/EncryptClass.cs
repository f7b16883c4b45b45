namespace Tarot
{
    public class EncryptClass
    {
        private byte[] key;

        public EncryptClass(byte[] key)
        {
            this.key = key;
        }

        /// <summary>
        /// Each byte is XORed with the key, which repeats over the data, so encrypting the result
        /// again gives the data back. The data itself is left unchanged.
        /// </summary>
        public byte[] Encrypt(byte[] data)
        {
            byte[] result = new byte[data.Length];
            for (int i = 0; i < data.Length; i++)
            {
                result[i] = (byte)(data[i] ^ key[i % key.Length]);
            }
            return result;
        }
    }
}
