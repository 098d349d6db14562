using System;

namespace Crypto
{
    /// <summary>
    /// Simple class to hold the symmetric key and IV
    /// </summary>
    public class Keys
    {
        public byte[] Key;
        public byte[] IV;

        public Keys() { }
        public Keys(byte[] key, byte[] iv)
        {
            Key = key;
            IV = iv;
        }

        /// <summary>
        /// Accessor to return the key as a base64 string
        /// </summary>
        /// <returns>key as a base64 string</returns>
        public string GetKey() { return Convert.ToBase64String(Key); }

        /// <summary>
        /// Accessor to return the iv as a base64 string
        /// </summary>
        /// <returns>iv as a base64 string</returns>
        public string GetIV() { return Convert.ToBase64String(IV); }
    }
}
