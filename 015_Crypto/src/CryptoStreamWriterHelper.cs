using System;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using Crypto;

namespace Crypto
{
    /// <summary>
    /// Class to help with writing files as a stream encrypting each line individually 
    /// </summary>
    public class CryptoStreamWriterHelper
    {
        public X509Certificate2 Certificate;
        private StreamWriter writer;
        private CryptoHelper cryptoHelper;
        private byte[] key;
        private byte[] iv;

        public CryptoStreamWriterHelper() { }
        public CryptoStreamWriterHelper(X509Certificate2 certificate)
        {
            Certificate = certificate;
        }
        public CryptoStreamWriterHelper(string certificateFile)
        {
            Certificate = new X509Certificate2(certificateFile);
        }
        public CryptoStreamWriterHelper(string certificateFile, string password)
        {
            Certificate = new X509Certificate2(certificateFile, password);
        }

        public void OpenFile(string fileName, bool encryptedKeys)
        {
            cryptoHelper = new CryptoHelper(Certificate);

            if (writer != null)
            {         
                writer.Close();
            }

            // if the file exists get the keys from the file
            if (File.Exists(fileName))
            {
                // read the first two lines of the file for the key and iv
                StreamReader reader = new StreamReader(fileName, Encoding.UTF8);
                string keyString = reader.ReadLine();
                string ivString = reader.ReadLine();
                reader.Close();

                if (encryptedKeys)
                {
                    key = cryptoHelper.AsymDecrypt(keyString);
                    iv = cryptoHelper.AsymDecrypt(ivString);
                    if (key == null || iv == null)
                    {
                        throw new CryptographicException("Unable to decrypt the file keys with the supplied certificate.");
                    }
                }
                else
                {
                    key = Convert.FromBase64String(keyString);
                    iv = Convert.FromBase64String(ivString);
                }
                // open the file for writing
                writer = new StreamWriter(fileName, true, Encoding.UTF8);
            }
            else
            {
                // generate the encryption keys
                Keys keys = CryptoHelper.GenerateKeys();

                key = keys.Key;
                iv = keys.IV;

                // write the keys to the file as two separate lines
                writer = new StreamWriter(fileName, false, Encoding.UTF8);
                if (encryptedKeys)
                {
                    writer.WriteLine(cryptoHelper.AsymEncrypt(key));
                    writer.WriteLine(cryptoHelper.AsymEncrypt(iv));
                }
                else
                {
                    writer.WriteLine(Convert.ToBase64String(key));
                    writer.WriteLine(Convert.ToBase64String(iv));
                }
            }
        }
        public void CloseFile()
        {
            if (writer != null)
            {         
                writer.Close();
                writer.Dispose();
            }
        }

        /// <summary>
        /// Writes the encrypted string to the stream
        /// </summary>
        /// <param name="line">string to encrypt and write</param>
        public void WriteLine(string line)
        {
            writer.WriteLine(cryptoHelper.Encrypt(line, key, iv));
            writer.Flush();
        }
    }
}
