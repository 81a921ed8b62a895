/*
 * Encrypts strings to Base64 and decrypts them back with RijndaelManaged, using a 24-byte key and
 * 16-byte IV derived from a pass phrase by SHA-384. Text is encoded as UTF-16 before encryption
 * and decoded the same way afterward. Each public call first runs GenerateKey, which rewrites the
 * static key and IV fields that all calls share. Null or empty input gives an empty string on
 * decrypt, and empty input does so on encrypt. Other failures surface as CryptoException.
 */
using System;
using System.IO;
using System.Text;
using System.Security.Cryptography;
using System.Windows.Forms;

namespace Talvalix.Genesis.Licensing
{
    /// <summary>
    /// Rijndael encryption and decryption of license strings.
    /// </summary>
    internal class NetRixCrypto
    {
        #region "Rijndael Algorithm"
        /// <summary>
        /// Written by GenerateKey at the start of each Encrypt or Decrypt call and read right
        /// after; they hold the last pass phrase's key material.
        /// </summary>
        private static byte[] _key;
        private static byte[] _iv;

        /// <summary>
        /// SHA-384 yields 48 bytes. The key takes bytes 0–23, a 192-bit Rijndael key. IV byte j is
        /// hash[24 + j] OR hash[j]; for example, 0x0F and 0xF0 give 0xFF. The pass phrase is read
        /// as ASCII.
        /// </summary>
        private static void GenerateKey(string passPhrase)
        {
            // Create a key and vector from the pass phrase...
            _key = new byte[24];
            _iv = new byte[16];

            byte[] salt = Encoding.ASCII.GetBytes(passPhrase);
            SHA384Managed sha = new SHA384Managed();
            sha.ComputeHash(salt);

            byte[] rfcKey = sha.Hash;

            for (int i = 0; i < 24; i++)
            {
                _key[i] = rfcKey[i];
            }
            for (int i = 24; i < 40; i++)
            {
                _iv[i - 24] = Convert.ToByte(rfcKey[i] | rfcKey[i - 24]);
            }
        }

        /// <summary>
        /// Encrypt some text and return it as a Base64 string.
        /// </summary>
        public static string Encrypt(string encryptValue, string passPhrase)
        {
            GenerateKey(passPhrase);
            CryptoStream cryptoStream = null;
            RijndaelManaged rm = null;
            ICryptoTransform encryptor = null;
            MemoryStream memoryStream = new MemoryStream();

            try
            {
                if (encryptValue.Length > 0)
                {
                    rm = new RijndaelManaged();

                    rm.Key = _key;
                    rm.IV = _iv;

                    encryptor = rm.CreateEncryptor();
                    cryptoStream
                            = new CryptoStream(memoryStream, encryptor,
                                            CryptoStreamMode.Write);
                    byte[] toEncrypt = new UnicodeEncoding().GetBytes(encryptValue);
                    cryptoStream.Write(toEncrypt, 0, toEncrypt.Length);
                    // FlushFinalBlock writes the padded last block. Reading memoryStream before
                    // this would miss the tail of the ciphertext.
                    cryptoStream.FlushFinalBlock();
                    return Convert.ToBase64String(memoryStream.ToArray());
                }
                else
                    return string.Empty;
            }
            catch (Exception e)
            {
                throw new CryptoException("Could not encrypt license. ", e);
            }
            finally
            {
                if (rm != null)
                    rm.Clear();
                if (encryptor != null)
                    encryptor.Dispose();
                if (memoryStream != null)
                    memoryStream.Close();
            }

        }



        /// <summary>
        /// The input must be Base64 from Encrypt with the same pass phrase. Bad Base64, a wrong key
        /// or bad padding throw inside the try and are rethrown as CryptoException with the
        /// innermost message.
        /// </summary>
        public static string Decrypt(string decryptValue, string passPhrase)
        {

            GenerateKey(passPhrase);
            CryptoStream cryptoStream = null;
            RijndaelManaged rm = null;
            ICryptoTransform decryptor = null;
            MemoryStream memoryStream = new MemoryStream();
            MemoryStream inputStream = null;

            try
            {
                if (!string.IsNullOrEmpty(decryptValue))
                {


                    rm = new RijndaelManaged();

                    rm.Key = _key;
                    rm.IV = _iv;

                    decryptor = rm.CreateDecryptor();
                    inputStream = new MemoryStream(Convert.FromBase64String(decryptValue));
                    cryptoStream = new CryptoStream(inputStream, decryptor, CryptoStreamMode.Read);
                    // Reads decrypted output in chunks of up to 100 bytes until Read returns 0,
                    // then decodes the collected bytes as UTF-16.
                    while (true)
                    {
                        byte[] toEncryptArray = new byte[100];
                        int data = cryptoStream.Read(toEncryptArray, 0, 100);
                        if (0 == data)
                            break;
                        memoryStream.Write(toEncryptArray, 0, data);
                    }
                    return new UnicodeEncoding().GetString(memoryStream.ToArray());
                }
                else
                    return string.Empty;
            }
            catch (Exception exc)
            {
                throw new CryptoException("Could not decrypt license. " + exc.GetBaseException().Message, exc);
            }
            finally
            {
                if (rm != null)
                    rm.Clear();
                if (decryptor != null)
                    decryptor.Dispose();
                if (memoryStream != null)
                    memoryStream.Close();
                if (inputStream != null)
                    inputStream.Close();
            }

        }
        #endregion
    }



}
