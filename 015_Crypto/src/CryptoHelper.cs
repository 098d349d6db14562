using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;

namespace Crypto
{
    /// <summary>
    /// Class for helping with encryption and decryption routines.
    /// </summary>
    public class CryptoHelper
    {
        public X509Certificate2 Certificate;

        public CryptoHelper() { }

        public CryptoHelper(X509Certificate2 certificate)
        {
            Certificate = certificate;
        }

        /// <summary>
        /// Encrypt the key and iv for the symmetric algorithm using a certificate
        /// </summary>
        /// <param name="data">encryptable data</param>
        /// <returns>encrypted data as a string</returns>
        public string AsymEncrypt(byte[] data)
        {
            string returnValue = null;

            // get the public key and encipher the key and iv
            RSACryptoServiceProvider rsa = (RSACryptoServiceProvider)Certificate.PublicKey.Key;
            byte[] encryptedKeys = rsa.Encrypt(data, false);
            returnValue = System.Convert.ToBase64String(encryptedKeys);

            return returnValue;
        }

        /// <summary>
        /// Decrypt the key and the IV for a encrypted symmetric algorithm using a certificate
        /// </summary>
        /// <param name="data">encrypted data as a base64 string</param>
        /// <returns>decrypted data as a byte array</returns>
        public byte[] AsymDecrypt(string data)
        {
            byte[] returnValue = null;

            // get the private key and decipher the key and iv 
            RSACryptoServiceProvider rsa = (RSACryptoServiceProvider)Certificate.PrivateKey;
            byte[] encryptedData = System.Convert.FromBase64String(data);

            // only decrypt if the certificate has the Private Key (has been imported into the systems cert store)
            if (Certificate.HasPrivateKey)
            {
                returnValue = rsa.Decrypt(encryptedData, false);
            }

            return returnValue;
        }

        /// <summary>
        /// Generate key and iv for a symmetric algorithm
        /// </summary>
        /// <returns>Keys</returns>
        public static Keys GenerateKeys()
        {
            RijndaelManaged rijndael = new RijndaelManaged();
            rijndael.GenerateKey();
            rijndael.GenerateIV();

            return new Keys(rijndael.Key, rijndael.IV);
        }

        /// <summary>
        /// Encrypts a string using a symmetric algorithm
        /// </summary>
        /// <param name="plainText">encryptable data</param>
        /// <param name="key">encryption key</param>
        /// <param name="vector">initialization vector</param>
        /// <returns>cipher data as a string</returns>
        public string Encrypt(string plainText, byte[] key, byte[] vector)
        {
            // Get bytes of plaintext string
            byte[] plainTextBytes = Encoding.UTF8.GetBytes(plainText);

            // Create our encryptor
            RijndaelManaged rijndael = new RijndaelManaged { Mode = CipherMode.CBC };
            ICryptoTransform transform = rijndael.CreateEncryptor(key, vector);

            // This will hold our encrypted value
            MemoryStream memoryStream = new MemoryStream();

            // transform it
            CryptoStream cryptoStream = new CryptoStream(memoryStream, transform, CryptoStreamMode.Write);

            // Write encrypted bytes to the memory stream
            cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length);
            cryptoStream.FlushFinalBlock();

            // Get the encrypted array of bytes
            byte[] cipherTextBytes = memoryStream.ToArray();

            memoryStream.Close();
            cryptoStream.Close();

            // Return encrypted string
            return System.Convert.ToBase64String(cipherTextBytes);
        }

        /// <summary>
        /// Decrypts a string using a symmetric algorithm
        /// </summary>
        /// <param name="cipherText">encrypted data</param>
        /// <param name="key">encryption key</param>
        /// <param name="vector">initialization vector</param>
        /// <returns>plain data as a string</returns>
        public string Decrypt(string cipherText, byte[] key, byte[] vector)
        {
            // Get bytes of encrypted string
            byte[] cipherTextBytes = System.Convert.FromBase64String(cipherText);

            // Create our decryptor
            RijndaelManaged rijndael = new RijndaelManaged { Mode = CipherMode.CBC };
            ICryptoTransform decryptor = rijndael.CreateDecryptor(key, vector);

            // memory stream that we will decrypt from
            MemoryStream memoryStream = new MemoryStream(cipherTextBytes);

            // transform it
            CryptoStream cryptoStream = new CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read);

            // Decrypted bytes will be written to plainTextBytes
            byte[] plainTextBytes = new byte[cipherTextBytes.Length];

            // Read decrypted bytes from the stream into the array
            int decryptedCount = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length);

            memoryStream.Close();
            cryptoStream.Close();

            // Return decrypted string
            return Encoding.UTF8.GetString(plainTextBytes, 0, decryptedCount);
        }
    }
}
