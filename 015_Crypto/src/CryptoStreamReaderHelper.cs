/*
 * Reads a file whose first two lines hold the symmetric key and IV, either RSA-encrypted with the
 * certificate or plain base64, then decrypts each later line separately with CryptoHelper.Decrypt.
 * OpenFile must run before ReadLine, and CloseFile releases the file.
 */
using System.IO;
using System.Security.Cryptography.X509Certificates;

namespace Crypto
{
    /// <summary>
    /// Class to read files encrypted with the CryptoStreamWriterHelper class
    /// </summary>
    public class CryptoStreamReaderHelper
    {
        public X509Certificate2 Certificate;
        private StreamReader reader;
        private CryptoHelper cryptoHelper;
        private byte[] key;
        private byte[] iv;

        public CryptoStreamReaderHelper() { }
        public CryptoStreamReaderHelper(X509Certificate2 certificate)
        {
            Certificate = certificate;
        }
        public CryptoStreamReaderHelper(string certificateFile)
        {
            Certificate = new X509Certificate2(certificateFile);
        }
        public CryptoStreamReaderHelper(string certificateFile, string password)
        {
            Certificate = new X509Certificate2(certificateFile, password);
        }

        /// <summary>
        /// encryptedKeys must match how the writer stored the first two lines; a null from
        /// AsymDecrypt, when the certificate has no private key, is stored as the key or IV
        /// unchecked.
        /// </summary>
        public void OpenFile(string fileName, bool encryptedKeys)
        {
            cryptoHelper = new CryptoHelper(Certificate);

            reader = new StreamReader(fileName);
            
            // get the keys from the stream
            string keyString = reader.ReadLine();
            string ivString = reader.ReadLine();

            if (encryptedKeys)
            {
                key = cryptoHelper.AsymDecrypt(keyString);
                iv = cryptoHelper.AsymDecrypt(ivString);
            }
            else
            {
                key = System.Convert.FromBase64String(keyString);
                iv = System.Convert.FromBase64String(ivString);
            }
        }

        public void CloseFile()
        {
            // Calling this before OpenFile does nothing.
            if (reader != null)
            {
                reader.Close();
                reader.Dispose();
            }
        }

        /// <summary>
        /// Reads the next line in the stream and decrypt it
        /// </summary>
        /// <returns>null if end of stream otherwise a string</returns>
        public string ReadLine()
        {
            string returnValue = null;
            // Every later line is one base64 ciphertext made with the same key and IV, and end of
            // file yields null.
            string data = reader.ReadLine();
            if (data != null)
            {
                returnValue = cryptoHelper.Decrypt(data, key, iv);
            }

            return returnValue;
        }
    }
}
